Namespace Global.it.anit.base

    ''' <summary>
    ''' Uno strato di una struttura.
    ''' </summary>
    Public Class clsMateriale
        Public cat As String = ""
        Public ID As Integer
        Public descr As String = ""
        Public spess As Double
        Public rho As Double
        Public C As Double
        Public mu As Double
        Public lambda As Double
        Public orient As Integer
        Public epsEst As Double
        Public epsInt As Double
        Public vent As Integer
        Public bUte As Integer
        Public ur() As Double
        Public sd() As Double
        Public convLambda As New clsConvLambda
        Public nX As Integer
        Public deltaX As Double
        Public Tcp() As Double
        Public Cp() As Double
        Public CpDec() As Double
        Public dimVett As Integer

        ' Coefficiente di irraggiamento del corpo nero hr0 = 4σTm³ a Tm = 10 °C (UNI EN ISO 6946).
        Private Shared ReadOnly hr0 As Double = 4 * 0.0000000567 * 283.15 ^ 3

        Public ReadOnly Property massaSup() As Double
            Get
                Return rho * spess
            End Get
        End Property

        Public ReadOnly Property Res() As Double
            Get
                Return resFlusso(orient)
            End Get
        End Property

        ''' <summary>
        ''' Resistenza con il flusso termico dell'orientamento dir (0 ascendente, -1 discendente,
        ''' altrimenti orizzontale). Intercapedine d'aria: UNI EN ISO 6946, dimezzata se ventilata.
        ''' </summary>
        Friend Function resFlusso(ByVal dir As Integer) As Double
            If cat <> "INA" Then
                If lambda > 0 Then Return spess / lambda
                Return 0
            End If
            Dim ha As Double
            If dir = 0 Then
                ha = 1.95
            ElseIf dir < 0 Then
                ha = 0.12 * spess ^ -0.44
            Else
                ha = 1.25
            End If
            ha = Math.Max(ha, 0.025 / spess)
            Dim r As Double = 1 / (ha + hr0 / (1 / epsInt + 1 / epsEst - 1))
            If vent = 1 Then r = r / 2
            Return r
        End Function

        ''' <summary>
        ''' Spessore d'aria equivalente sd; con mu = -1 il valore della tabella ur/sd all'umidità più bassa.
        ''' </summary>
        Public ReadOnly Property spEq() As Double
            Get
                If mu = -1 AndAlso sd IsNot Nothing AndAlso sd.Length > 0 Then Return sd(0)
                Return mu * spess
            End Get
        End Property

        Public ReadOnly Property diff() As Double
            Get
                If rho * C = 0 Then Return 0
                Return lambda / (rho * C)
            End Get
        End Property

        ''' <summary>
        ''' Prepara le tabelle Tcp/Cp/CpDec (indici 1..dimVett) lette da clsElFin: senza una tabella
        ''' caricata il calore specifico è quello costante dello strato, uguale in raffreddamento.
        ''' </summary>
        Public Sub caricaCp()
            If dimVett < 1 OrElse Tcp Is Nothing OrElse Cp Is Nothing Then
                dimVett = 1
                Tcp = {0, 0}
                Cp = {C, C}
                CpDec = Nothing
            End If
            If CpDec Is Nothing Then CpDec = CType(Cp.Clone, Double())
        End Sub

        Public Function clone() As clsMateriale
            Dim m As clsMateriale = CType(Me.MemberwiseClone, clsMateriale)
            m.ur = copia(ur) : m.sd = copia(sd) : m.Tcp = copia(Tcp) : m.Cp = copia(Cp) : m.CpDec = copia(CpDec)
            m.convLambda = New clsConvLambda
            m.convLambda.lambdaD = convLambda.lambdaD
            m.convLambda.tipo = convLambda.tipo
            m.convLambda.Tprog = convLambda.Tprog
            m.convLambda.fT = convLambda.fT
            Return m
        End Function

        Private Shared Function copia(ByVal v() As Double) As Double()
            If v Is Nothing Then Return Nothing
            Return CType(v.Clone, Double())
        End Function

    End Class

End Namespace
