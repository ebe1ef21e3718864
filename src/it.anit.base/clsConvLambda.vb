Namespace Global.it.anit.base

    ''' <summary>
    ''' Conduttività di progetto dalla dichiarata (a 10 °C) alla temperatura di progetto, secondo
    ''' UNI EN ISO 10456: lambdaP = lambdaD · e^(fT · (Tprog − 10)).
    ''' </summary>
    Public Class clsConvLambda
        Public lambdaD As Double
        Public Tprog As Double
        Public fT As Double
        Private mTipo As Integer

        ''' <summary>
        ''' fT [1/K] dei tipi di materiale di frmConvLambda, nel suo ordine (tipo 1 … 26).
        ''' </summary>
        Private Shared ReadOnly coeffT() As Double = {0.0056, 0.0046, 0.0036, 0.004, 0.0036, 0.0033, 0.003,
            0.0032, 0.003, 0.0028, 0.0055, 0.0035, 0.003, 0.0045, 0.003, 0.003, 0.0025, 0.0025,
            0.005, 0.0045, 0.002, 0.001, 0.0025, 0.004, 0.003, 0.0045}

        ''' <summary>Scegliere un altro tipo porta fT al coefficiente del tipo.</summary>
        Public Property tipo() As Integer
            Get
                Return mTipo
            End Get
            Set(ByVal value As Integer)
                If value <> mTipo AndAlso value >= 1 AndAlso value <= coeffT.Length Then fT = coeffT(value - 1)
                mTipo = value
            End Set
        End Property

        Public ReadOnly Property lambdaP() As Double
            Get
                Return lambdaD * Math.Exp(fT * (Tprog - 10))
            End Get
        End Property
    End Class

End Namespace
