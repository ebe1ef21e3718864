Imports System.Data.OleDb
Imports it.anit.base

Module modIO

    ''' <summary>
    ''' Loads the ur/sd pairs of material ID, sorted by ur, into mat.ur and mat.sd, which grow
    ''' together and keep equal length. If the query fails or returns no rows, the arrays are left
    ''' as they were.
    ''' </summary>
    Public Sub apriMuVar(ByRef mat As clsMateriale, ByVal ID As Integer, ByRef cnn As OleDbConnection)
        Dim cmd As New OleDbCommand("SELECT * FROM sdvar WHERE IDmat=? ORDER BY ur", cnn)
        cmd.Parameters.AddWithValue("@IDmat", ID)
        Dim rec As OleDbDataReader
        Dim xx As Integer

        Try : rec = cmd.ExecuteReader : Catch ex As Exception : Exit Sub : End Try
        Do While rec.Read
            ReDim Preserve mat.ur(xx) : ReDim Preserve mat.sd(xx)
            mat.ur(xx) = CDbl(rec("ur"))
            mat.sd(xx) = CDbl(rec("sd"))
            xx += 1
        Loop
        rec.Close()

    End Sub

    ''' <summary>
    ''' Replaces all rows of material ID by deleting them and then inserting one row per ur/sd pair.
    ''' If the delete fails with an error naming sdvar, the table is created and the delete is
    ''' retried with the same ID parameter; any other error goes to the caller.
    ''' </summary>
    Public Sub salvaMuVar(ByRef mat As clsMateriale, ByVal ID As Integer, ByRef cnn As OleDbConnection)
        Dim cmd As New OleDbCommand("", cnn)
        Try
            cmd.CommandText = "DELETE FROM sdvar WHERE IDmat=?"
            cmd.Parameters.AddWithValue("@IDmat", ID)
            cmd.ExecuteNonQuery()
        Catch exc As Exception
            If exc.Message Like "*sdvar*" Then
                creaTabSdVar(cnn)
                cmd.CommandText = "DELETE FROM sdvar WHERE IDmat=?"
                cmd.ExecuteNonQuery()
            Else
                Throw
            End If
        End Try
        ' A material read without ur/sd pairs (ur left Nothing) has none to insert.
        If mat.ur Is Nothing Then Exit Sub
        ' mat.sd must have at least as many entries as mat.ur. An insert failure ends the loop
        ' and goes to the caller; rows already inserted stay.
        For i As Integer = 0 To mat.ur.Length - 1
            cmd.CommandText = "INSERT INTO sdvar (IDmat,ur,sd) VALUES (?,?,?)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@IDmat", ID)
            cmd.Parameters.AddWithValue("@ur", mat.ur(i))
            cmd.Parameters.AddWithValue("@sd", mat.sd(i))
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Public Sub creaTabSdVar(ByRef cnn As OleDbConnection)
        Dim comm As OleDbCommand
        Dim sql As String

        sql = "CREATE TABLE sdvar ("
        sql += "IDmat INTEGER DEFAULT 0,"
        sql += "ur DOUBLE DEFAULT 0,"
        sql += "sd DOUBLE DEFAULT 0)"
        comm = New OleDbCommand(sql, cnn)
        ' Creation errors, such as the table already existing, are ignored.
        Try : comm.ExecuteNonQuery() : Catch ex As Exception : End Try

    End Sub

End Module
