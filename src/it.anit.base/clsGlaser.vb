Imports System.Collections.ObjectModel

Namespace Global.it.anit.base

    Public Class clsGlaser
        Public parete As clsParete
        Public interfacce As New Collection(Of clsInterfaccia)
        Public MaMax As Double
        Public Rmax As Double = 25000
        Public nrMesi As Integer = 12

        Public Sub New(ByVal par As clsParete)
            parete = par
        End Sub

        Public Sub calcCond()
        End Sub
    End Class

    Public Class clsInterfaccia
        Public Temp(12), PressS(12), Press(12) As Double
        Public Gc(120), Ma(120) As Double
        Public bCond As Boolean
        Public spess As Double
        Public t1 As Double
    End Class

End Namespace
