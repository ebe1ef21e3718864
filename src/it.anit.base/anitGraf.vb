Namespace Global.it.anit.base

    Public Module anitGraf
        Public Sub grafico(ByRef pic As System.Windows.Forms.PictureBox, ByRef parete As clsParete, ByVal bSx As Single, ByVal bDx As Single, ByVal bSopra As Single, ByVal bSotto As Single, Optional ByVal sFile As String = "", Optional ByVal largh As Integer = 0, Optional ByVal alt As Integer = 0, Optional ByVal n As Integer = 0)
        End Sub
    End Module

End Namespace
