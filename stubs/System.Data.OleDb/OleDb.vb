' Stand-in for System.Data.OleDb with the Jet 4.0 provider (Microsoft.Jet.OLEDB.4.0), which Mono
' does not implement. Only the members the program calls. The Jet files (rht.mdb, modUte.mdb,
' RHTu.mdb) are SQLite databases here, opened through System.Data.SQLite (SQLCipher underneath):
' the Data Source of the connection string is the file, its Jet database password the SQLite
' password. "?" parameters bind in the order they were added, whatever their names.
Imports System.Data.Common
Imports System.Data.SQLite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private mConnectionString As String = ""
        Friend cnn As SQLiteConnection

        Public Property ConnectionString() As String
            Get
                Return mConnectionString
            End Get
            Set(ByVal value As String)
                mConnectionString = If(value, "")
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                If cnn Is Nothing Then Return ConnectionState.Closed
                Return cnn.State
            End Get
        End Property

        ''' <summary>
        ''' The Provider keyword is never read, so any connection string with a Data Source opens
        ''' the file through SQLite, whereas System.Data.OleDb rejects a connection string that
        ''' names no provider.
        ''' </summary>
        Public Sub Open()
            Dim jet As New DbConnectionStringBuilder With {.ConnectionString = mConnectionString}
            Dim cs As New SQLiteConnectionStringBuilder
            ' Jet opens an existing file only; SQLite would create an empty one.
            cs.FailIfMissing = True
            If jet.ContainsKey("Data Source") Then cs.DataSource = jet("Data Source").ToString.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If jet.ContainsKey("Jet OLEDB:Database Password") AndAlso jet("Jet OLEDB:Database Password").ToString <> "" Then
                cs.Password = jet("Jet OLEDB:Database Password").ToString
            End If
            ' A second Open opens a new SQLite connection in place of the first instead of
            ' throwing InvalidOperationException, as OleDbConnection does when it is already open.
            cnn = New SQLiteConnection(cs.ConnectionString)
            cnn.Open()
        End Sub

        Public Sub Close()
            If cnn IsNot Nothing Then cnn.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public ParameterName As String
        Public Value As Object
    End Class

    Public Class OleDbParameterCollection
        Private mLista As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            mLista.Add(p)
            Return p
        End Function

        Public Sub Clear()
            mLista.Clear()
        End Sub

        Friend ReadOnly Property Lista() As List(Of OleDbParameter)
            Get
                Return mLista
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>The SQLite command, the parameters bound by position ("?" marks).</summary>
        Private Function comando() As SQLiteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The connection has not been set or is not open.")
            End If
            Dim cmd As New SQLiteCommand(CommandText, Connection.cnn)
            For Each p As OleDbParameter In Parameters.Lista
                cmd.Parameters.Add(New SQLiteParameter With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SQLiteCommand = comando()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As SQLiteCommand = comando()
            Try
                Return New OleDbDataReader(cmd, cmd.ExecuteReader())
            Catch
                cmd.Dispose()
                Throw
            End Try
        End Function
    End Class

    Public Class OleDbDataReader
        Private mCmd As SQLiteCommand
        Private mRdr As SQLiteDataReader

        Friend Sub New(ByVal cmd As SQLiteCommand, ByVal rdr As SQLiteDataReader)
            mCmd = cmd
            mRdr = rdr
        End Sub

        Public Function Read() As Boolean
            Return mRdr.Read()
        End Function

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return mRdr.HasRows
            End Get
        End Property

        Public ReadOnly Property IsClosed() As Boolean
            Get
                Return mRdr.IsClosed
            End Get
        End Property

        ''' <summary>The column's value; its name is matched ignoring case, as Jet does.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                For i As Integer = 0 To mRdr.FieldCount - 1
                    If String.Equals(mRdr.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return mRdr.GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public Sub Close()
            mRdr.Close()
            mCmd.Dispose()
        End Sub
    End Class

End Namespace
