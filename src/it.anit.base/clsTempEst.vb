Namespace Global.it.anit.base

    ''' <summary>
    ''' Summer day on the outer face of the global parete at the global clima's locality. Setting
    ''' alpha, orient or bIrr recomputes, as frmTempest redraws right after each change.
    ''' </summary>
    Public Class clsTempEst
        Private mAlpha As Double = 0.6
        Private mOrient As Integer = 1
        Private mBIrr As Integer = 1
        Private mTsupEst(24) As Double
        Public TsupInt(24) As Double

        Public Property alpha As Double
            Get
                Return mAlpha
            End Get
            Set(ByVal v As Double)
                mAlpha = v : calcTE()
            End Set
        End Property

        Public Property orient As Integer
            Get
                Return mOrient
            End Get
            Set(ByVal v As Integer)
                mOrient = v : calcTE()
            End Set
        End Property

        Public Property bIrr As Integer
            Get
                Return mBIrr
            End Get
            Set(ByVal v As Integer)
                mBIrr = v : calcTE()
            End Set
        End Property

        Default Public ReadOnly Property TsupEst(ByVal ora As Integer) As Double
            Get
                Return mTsupEst(ora)
            End Get
        End Property

        ''' <summary>
        ''' TsupEst: sol-air temperature θe + α·I·Rse. TsupInt: its daily mean plus its swing times
        ''' the summer decrement factor Fest, delayed by the summer time shift phiEst [h]
        ''' (linear between hours over the 24 h period).
        ''' </summary>
        Public Sub calcTE()
            Dim cl As clsClima = Global.EvsaLin.modPan.clima
            Dim p As clsParete = Global.EvsaLin.modPan.parete
            Dim tm As Double = 0
            For h As Integer = 0 To 24
                mTsupEst(h) = cl.tempOraEst(h) + mAlpha * mBIrr * cl.irrOra(h, mOrient) * p.Rse
                If h < 24 Then tm += mTsupEst(h) / 24
            Next
            For h As Integer = 0 To 24
                Dim t As Double = h - p.phiEst
                t -= 24 * Math.Floor(t / 24)
                Dim i As Integer = Math.Min(Int(t), 23)
                TsupInt(h) = tm + p.Fest * (mTsupEst(i) + (t - i) * (mTsupEst(i + 1) - mTsupEst(i)) - tm)
            Next
        End Sub
    End Class

End Namespace
