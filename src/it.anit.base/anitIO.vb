Namespace Global.it.anit.base

    Public Module anitIO
        Public psswd As String = "anit"
        ''' <summary>
        ''' Shared SQLite connection; it must be open before any query runs on it.
        ''' </summary>
        Public conn As System.Data.SQLite.SQLiteConnection
        Public percorsoAppl As String
    End Module

End Namespace
