Namespace Global.it.anit.base

    Public Module anitRif
        Public Urif(1, 3) As Double
        Public Ulim(1, 3) As Double
        Public Sub defUrif(ByVal zc As String)
        End Sub
        Public Sub defUlim(ByVal zc As String, ByVal regione As String)
        End Sub
    End Module

End Namespace
