Namespace Global.it.anit.base

    Public Module anitUtil
        Public Function mese(ByVal m As Integer) As String
            Return ""
        End Function
    End Module

    Public Module anitRif
        Public Urif(1, 3) As Double
        Public Ulim(1, 3) As Double
        Public Sub defUrif(ByVal zc As String)
        End Sub
        Public Sub defUlim(ByVal zc As String, ByVal regione As String)
        End Sub
    End Module

    Public Module anitGraf
        Public Sub grafico(ByRef pic As System.Windows.Forms.PictureBox, ByRef parete As clsParete, ByVal bSx As Single, ByVal bDx As Single, ByVal bSopra As Single, ByVal bSotto As Single, Optional ByVal sFile As String = "", Optional ByVal largh As Integer = 0, Optional ByVal alt As Integer = 0, Optional ByVal n As Integer = 0)
        End Sub
    End Module

    Public Module anitIO
        Public psswd As String = "anit"
        Public conn As System.Data.SQLite.SQLiteConnection
        Public percorsoAppl As String
    End Module

End Namespace
