Namespace Global.it.anit.base

    Public Class clsTempEst
        Public alpha As Double = 0.6
        Public orient As Integer
        Public bIrr As Integer = 1
        Private mTsupEst(24) As Double
        Public TsupInt(24) As Double

        Default Public ReadOnly Property TsupEst(ByVal ora As Integer) As Double
            Get
                Return mTsupEst(ora)
            End Get
        End Property

        Public Sub calcTE()
        End Sub
    End Class

End Namespace
