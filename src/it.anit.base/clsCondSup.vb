Namespace Global.it.anit.base

    ''' <summary>
    ''' Verifica della condensazione superficiale e del rischio di muffa (UNI EN ISO 13788, par. 5).
    ''' Tiene anche le condizioni interne mensili usate da entrambe le verifiche (clsGlaser).
    ''' </summary>
    Public Class clsCondSup
        Private mParete As clsParete
        Friend mClima As clsClima
        Public IndMese100, IndMese80 As Integer
        Public TsupMin100(12), FattTemp100(12), TsupMin80(12), FattTemp80(12) As Double
        Public fRsiMax100, fRsiMax80, ResMin100, ResMin80 As Double
        Public controTerra As clsControTerra
        ' Resistenza superficiale interna della verifica (UNI EN ISO 13788, 4.3: 0,25 m²K/W)
        Public Const RsiCondSup As Double = 0.25

        Public Sub New(ByVal parete As clsParete, ByVal clima As clsClima)
            mParete = parete
            mClima = clima
            controTerra = New clsControTerra(parete)
        End Sub

        ' Condizioni interne: nei mesi di riscaldamento 20 °C e 65 % di umidità relativa
        ' (umidità interna non controllata); negli altri mesi l'interno è uguale all'esterno.
        Friend Function Ti(ByVal m As Integer) As Double
            Return If(mClima.risc(m) > 0, 20.0, mClima.Te(m))
        End Function

        Friend Function Pi(ByVal m As Integer) As Double
            Return If(mClima.risc(m) > 0, 0.65 * Psat(20), mClima.Pe(m))
        End Function

        ' Mesi della verifica superficiale: di riscaldamento e con l'esterno più freddo dell'interno
        ' (il fattore di temperatura è definito solo per Ti > Te).
        Friend Function meseVerifica(ByVal m As Integer) As Boolean
            Return mClima.risc(m) > 0 AndAlso mClima.Te(m) < Ti(m)
        End Function

        ' Pressione di saturazione [Pa] e sua inversa (UNI EN ISO 13788, appendice E)
        Public Shared Function Psat(ByVal T As Double) As Double
            If T >= 0 Then Return 610.5 * Math.Exp(17.269 * T / (237.3 + T))
            Return 610.5 * Math.Exp(21.875 * T / (265.5 + T))
        End Function

        Public Shared Function Tsat(ByVal p As Double) As Double
            Dim x As Double = Math.Log(p / 610.5)
            If p >= 610.5 Then Return 237.3 * x / (17.269 - x)
            Return 265.5 * x / (21.875 - x)
        End Function

        ''' <summary>
        ''' Per ogni mese di riscaldamento la temperatura superficiale minima e il fattore di
        ''' temperatura fRsi,min con umidità superficiale 100 % (condensa) e 80 % (muffa); il mese
        ''' critico è quello con fRsi,min massimo e ResMin la resistenza totale che dà fRsi = fRsiMax
        ''' con Rsi = 0,25 (fRsi = 1 - Rsi / R).
        ''' </summary>
        Public Sub calcola()
            fRsiMax100 = Double.MinValue : fRsiMax80 = Double.MinValue
            IndMese100 = 0 : IndMese80 = 0
            For m As Integer = 1 To 12
                TsupMin100(m) = 0 : FattTemp100(m) = 0 : TsupMin80(m) = 0 : FattTemp80(m) = 0
                If meseVerifica(m) Then
                    Dim Te As Double = mClima.Te(m)
                    TsupMin100(m) = Tsat(Pi(m))
                    TsupMin80(m) = Tsat(Pi(m) / 0.8)
                    FattTemp100(m) = (TsupMin100(m) - Te) / (Ti(m) - Te)
                    FattTemp80(m) = (TsupMin80(m) - Te) / (Ti(m) - Te)
                    If FattTemp100(m) > fRsiMax100 Then fRsiMax100 = FattTemp100(m) : IndMese100 = m
                    If FattTemp80(m) > fRsiMax80 Then fRsiMax80 = FattTemp80(m) : IndMese80 = m
                End If
            Next
            If IndMese100 = 0 Then
                fRsiMax100 = 0 : fRsiMax80 = 0 : ResMin100 = 0 : ResMin80 = 0
            Else
                ResMin100 = RsiCondSup / (1 - fRsiMax100)
                ResMin80 = RsiCondSup / (1 - fRsiMax80)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Trasmittanza di un elemento contro terra (UNI EN ISO 13370), dai soli dati dell'elemento.
    ''' Ipotesi: terreno argilloso lambda = 2,0 W/mK; Rse verso terra 0,04 m²K/W; pavimento
    ''' (orient -1) con dimensione caratteristica B' = 10 m e muri perimetrali di 0,30 m; parete
    ''' (orient 1) di piano interrato profondo z = 3 m su pavimento di pari spessore equivalente;
    ''' soffitto (orient 0) sotto 0,5 m di terreno.
    ''' </summary>
    Public Class clsControTerra
        Private mParete As clsParete
        Private Const lambdaG As Double = 2.0, Bp As Double = 10, w As Double = 0.3, z As Double = 3

        Public Sub New(ByVal parete As clsParete)
            mParete = parete
        End Sub

        Public Function U(ByVal orient As Integer) As Double
            Dim R As Double = mParete.Rsi + 0.04
            For Each m As clsMateriale In mParete.materiali
                R += m.Res
            Next
            Dim dw As Double = lambdaG * R
            Select Case orient
                Case -1
                    Dim dt As Double = w + dw
                    If dt < Bp Then Return 2 * lambdaG / (Math.PI * Bp + dt) * Math.Log(Math.PI * Bp / dt + 1)
                    Return lambdaG / (0.457 * Bp + dt)
                Case 0
                    Return 1 / (R + 0.5 / lambdaG)
                Case Else
                    Return 2 * lambdaG / (Math.PI * z) * (1 + 0.5 * dw / (dw + z)) * Math.Log(Math.PI * z / dw + 1)
            End Select
        End Function
    End Class

End Namespace
