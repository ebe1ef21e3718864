Imports System.Collections.ObjectModel

Namespace Global.it.anit.base

    Public Class clsParete
        Private mClima As clsClima
        Public materiali As New Collection(Of clsMateriale)
        Public descr As String = ""
        Public orient As Integer = 1
        Public bSupE As Integer = 4
        Public alpha As Double
        Public bSalvato As Boolean
        Public Rse As Double = 0.04
        Public Rsi As Double = 0.13
        Public spess, massaSup, massaSupInt, U As Double
        Public Yie, f, phi, chiInt, chiEst, Yii, Yee As Double
        Public Uest, YieEst, Fest, phiEst, chiIntEst, chiEstEst, YiiEst, YeeEst As Double
        Public bVent As Integer
        Public spessFuoriInterc As Double
        Public bGrafMese(12) As Boolean
        Public bSelGrafMese As Boolean
        Public bCond As Boolean
        Public condSup As clsCondSup
        Public area(0) As Double
        Public areaTot As Double

        Public Sub New(ByVal clima As clsClima)
            mClima = clima
            condSup = New clsCondSup(Me, clima)
        End Sub

        Public Sub calcTot()
        End Sub

        Public Sub calcF()
        End Sub

    End Class

End Namespace
