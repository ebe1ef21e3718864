Namespace Global.it.anit.base

    Public Class clsConvLambda
        Public lambdaD As Double
        Public tipo As Integer
        Public Tprog As Double
        Public fT As Double

        Public ReadOnly Property lambdaP() As Double
            Get
                Return lambdaD
            End Get
        End Property
    End Class

End Namespace
