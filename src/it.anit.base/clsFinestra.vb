Namespace Global.it.anit.base

    Public Class clsFinestra
        Private mClima As clsClima
        Public tipo As Integer = 1
        Public bOpa As Integer
        Public descr As String = ""
        Public Lw, Hw, Lg, Hg, Hg2 As Double
        Public nrAnte As Integer = 1
        Public area As Double
        Public U As Double
        Public telaio As New clsTelaio
        Public trasp As New clsTrasp
        Public pann As clsParete
        Public giuntoTrasp As New clsGiunto
        Public giuntoPann As New clsGiunto

        Public Sub New(ByVal clima As clsClima)
            mClima = clima
            pann = New clsParete(clima)
        End Sub

        Public Sub calcArea()
        End Sub

        Public Sub calcPsi(ByVal i As Integer)
        End Sub

        Public Sub calcU()
        End Sub
    End Class

    Public Class clsTelaio
        Public indMat As Integer = 1
        Public spess As Double
        Public Afe, Afi, Afde, Afdi As Double
        Public area As Double
        Public U As Double
    End Class

    Public Class clsGiunto
        Public psi As Double
        Public lungh As Double
        Public bMiglio As Integer
    End Class

    Public Class clsVetro
        Public descr As String = ""
        Public spess As Double
        Public lambda As Double
        Public epsEst As Double
        Public tau As Double
        Public rho As Double
    End Class

    Public Class clsIntGas
        Public descr As String = ""
        Public IDgas As Integer
        Public spess As Double
        Public R As Double
    End Class

    Public Class clsTrasp
        Public nrVetri As Byte = 2
        Public incl As Double = 90
        Public Rse As Double = 0.04
        Public Rsi As Double = 0.13
        Public U As Double
        Public tau As Double
        Public q As Double
        Public area As Double
        Public vetro(3) As clsVetro
        Public intGas(2) As clsIntGas

        Public Function get_vetro(ByVal n As Integer) As clsVetro
            Return vetro(n)
        End Function

        Public Function get_intGas(ByVal n As Integer) As clsIntGas
            Return intGas(n)
        End Function

        Public Sub calcU()
        End Sub
    End Class

End Namespace
