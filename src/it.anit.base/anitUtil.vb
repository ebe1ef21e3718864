Namespace Global.it.anit.base

    Public Module anitUtil
        Public Function mese(ByVal m As Integer) As String
            Return ""
        End Function
    End Module

End Namespace
