Namespace Global.it.anit.base

    ''' <summary>Serramento (UNI EN ISO 10077-1). tipo 1…4: 1…4 ante, un'altezza vetrata; 5…8: 1…4 ante
    ''' con seconda altezza Hg2 (opaca se bOpa = 1); 9: aree e lunghezze digitate.
    ''' bOpa 0 trasparente, 1 misto, 2 opaco.</summary>
    Public Class clsFinestra
        Private mClima As clsClima
        Public tipo As Integer
        Public bOpa As Integer
        Public descr As String = ""
        Public telaio As New clsTelaio
        Public trasp As New clsTrasp
        Public pann As clsParete
        Public giuntoTrasp As New clsGiunto
        Public giuntoPann As New clsGiunto
        Private mLw, mHw, mLg, mHg, mHg2, mArea, mU As Double

        Public Sub New(ByVal clima As clsClima)
            mClima = clima
            pann = New clsParete(clima) With {.bSupE = 0}
        End Sub

        Public ReadOnly Property nrAnte As Integer
            Get
                Return If(tipo < 1 Or tipo > 8, 1, (tipo - 1) Mod 4 + 1)
            End Get
        End Property

        Public Property Lw As Double
            Get
                Return mLw
            End Get
            Set(ByVal v As Double)
                mLw = v : calcArea()
            End Set
        End Property

        Public Property Hw As Double
            Get
                Return mHw
            End Get
            Set(ByVal v As Double)
                mHw = v : calcArea()
            End Set
        End Property

        ''' <summary>Larghezza vetrata (o del pannello) di un'anta.</summary>
        Public Property Lg As Double
            Get
                Return mLg
            End Get
            Set(ByVal v As Double)
                mLg = v : calcArea()
            End Set
        End Property

        Public Property Hg As Double
            Get
                Return mHg
            End Get
            Set(ByVal v As Double)
                mHg = v : calcArea()
            End Set
        End Property

        Public Property Hg2 As Double
            Get
                Return mHg2
            End Get
            Set(ByVal v As Double)
                mHg2 = v : calcArea()
            End Set
        End Property

        ''' <summary>Aw: Lw·Hw per i tipi 1…8, digitata per il tipo 9.</summary>
        Public Property area As Double
            Get
                Return mArea
            End Get
            Set(ByVal v As Double)
                mArea = v : calcArea()
            End Set
        End Property

        ''' <summary>Aree vetrata, opaca e del telaio (il resto) e perimetri dei giunti.</summary>
        Public Sub calcArea()
            If tipo < 9 Then
                Dim aT, lT, aP, lP, h As Double, n As Integer = nrAnte
                mArea = Math.Round(mLw * mHw, 6)
                For k As Integer = 1 To 2
                    h = If(k = 1, mHg, If(tipo > 4, mHg2, 0))
                    If h > 0 Then
                        If bOpa = 2 Or (bOpa = 1 And k = 2) Then
                            aP += n * mLg * h : lP += n * 2 * (mLg + h)
                        Else
                            aT += n * mLg * h : lT += n * 2 * (mLg + h)
                        End If
                    End If
                Next
                ' arrotondati: le misure sono in m e si scrivono come sono (tabella dei risultati, relazione)
                trasp.area = Math.Round(aT, 6) : giuntoTrasp.lungh = Math.Round(lT, 6)
                pann.area(0) = Math.Round(aP, 6) : giuntoPann.lungh = Math.Round(lP, 6)
            End If
            If bOpa = 0 Then pann.area(0) = 0 : giuntoPann.lungh = 0
            If bOpa = 2 Then trasp.area = 0 : giuntoTrasp.lungh = 0
            pann.areaTot = pann.area(0)
            telaio.area = Math.Round(mArea - trasp.area - pann.area(0), 6)
        End Sub

        ''' <summary>Uw, calcolata dai dati attuali a ogni lettura.</summary>
        Public ReadOnly Property U As Double
            Get
                calcU()
                Return mU
            End Get
        End Property

        ''' <summary>Uw = (Ag·Ug + Af·Uf + Ap·Up + lg·ψg + lp·ψp) / Aw.</summary>
        Public Sub calcU()
            calcArea()
            If mArea <= 0 Then mU = 0 : Exit Sub
            mU = (trasp.area * trasp.U + telaio.area * telaio.U + pann.area(0) * pann.U +
                 giuntoTrasp.lungh * giuntoTrasp.psi + giuntoPann.lungh * giuntoPann.psi) / mArea
        End Sub

        ''' <summary>i = 0: ψ del giunto vetro/telaio, UNI EN ISO 10077-1 prospetti E.1 (distanziatori
        ''' in alluminio o acciaio) ed E.2 (migliorati); colonne: vetro normale, basso emissivo.</summary>
        Public Sub calcPsi(ByVal i As Integer)
            If i <> 0 Then Exit Sub
            Static tab() As Double = {0.06, 0.08, 0.08, 0.11, 0.02, 0.05, 0.05, 0.06, 0.06, 0.08, 0.01, 0.04}
            Dim nBe As Integer
            For v As Integer = 1 To trasp.nrVetri
                If trasp.vetro(v).epsEst < 0.5 Then nBe += 1
            Next
            If trasp.nrVetri < 2 Then giuntoTrasp.psi = 0 : Exit Sub
            Dim riga As Integer = If(telaio.indMat = 7, 1, If(telaio.indMat = 6, 2, 0))
            giuntoTrasp.psi = tab(If(giuntoTrasp.bMiglio = 1, 6, 0) + 2 * riga + If(nBe >= trasp.nrVetri - 1, 1, 0))
        End Sub

        ''' <summary>Interpolazione lineare in una tabella, limitata agli estremi.</summary>
        Friend Shared Function interp(ByVal x As Double, ByVal xs() As Double, ByVal ys() As Double) As Double
            If x <= xs(0) Then Return ys(0)
            For j As Integer = 1 To xs.Length - 1
                If x <= xs(j) Then Return ys(j - 1) + (ys(j) - ys(j - 1)) * (x - xs(j - 1)) / (xs(j) - xs(j - 1))
            Next
            Return ys(ys.Length - 1)
        End Function
    End Class

    ''' <summary>Telaio. indMat 1 poliuretano, 2 PVC due camere, 3 PVC tre camere, 4 legno duro,
    ''' 5 legno tenero, 6 metallo senza taglio termico, 7 metallo con taglio termico; spess [m]:
    ''' spessore del legno o distanza minima fra le sezioni di metallo.</summary>
    Public Class clsTelaio
        Public indMat As Integer
        Public spess As Double
        Public Afe, Afi, Afde, Afdi As Double
        Public area As Double
        Private mU As Double, mChiave As String

        Private Function chiave() As String
            Return indMat & "|" & spess & "|" & Afe & "|" & Afi & "|" & Afde & "|" & Afdi
        End Function

        ''' <summary>Uf di UNI EN ISO 10077-1 appendice D; un valore assegnato vale fino al prossimo
        ''' cambio dei dati del telaio.</summary>
        Public Property U As Double
            Get
                If mChiave = chiave() Then Return mU
                Static dLeg() As Double = {30, 40, 50, 60, 70, 80, 90, 100, 110, 120, 130, 140}
                Static uDuro() As Double = {2.65, 2.4, 2.2, 2.0, 1.85, 1.7, 1.6, 1.5, 1.4, 1.3, 1.25, 1.2}
                Static uTen() As Double = {2.35, 2.1, 1.9, 1.75, 1.6, 1.5, 1.4, 1.3, 1.2, 1.15, 1.1, 1.05}
                Static dMet() As Double = {4, 8, 12, 16, 20, 24, 28, 32, 36}
                Static uMet() As Double = {4.6, 4.0, 3.6, 3.3, 3.1, 2.9, 2.8, 2.7, 2.6}
                Select Case indMat
                    Case 1 : Return 2.8
                    Case 2 : Return 2.2
                    Case 3 : Return 2.0
                    Case 4 : Return clsFinestra.interp(spess * 1000, dLeg, uDuro)
                    Case 5 : Return clsFinestra.interp(spess * 1000, dLeg, uTen)
                    Case 6, 7
                        ' Uf = 1 / (Rsi·Af,i/Af,di + Rf + Rse·Af,e/Af,de), Rf = 1/Uf0 - 0,17
                        Dim Rf As Double = 1 / If(indMat = 6, 5.9, clsFinestra.interp(spess * 1000, dMet, uMet)) - 0.17
                        Return 1 / (0.13 * If(Afi > 0 And Afdi > 0, Afi / Afdi, 1) + Rf + 0.04 * If(Afe > 0 And Afde > 0, Afe / Afde, 1))
                End Select
                Return 0
            End Get
            Set(ByVal v As Double)
                mU = v : mChiave = chiave()
            End Set
        End Property
    End Class

    Public Class clsGiunto
        Public psi As Double
        Public lungh As Double
        Public bMiglio As Integer
    End Class

    Public Class clsVetro
        Public descr As String = ""
        Public spess As Double
        Public lambda As Double = 1
        Public epsEst As Double
        Public tau As Double
        Public rho As Double

        Friend ReadOnly Property res As Double
            Get
                Return If(lambda > 0, spess / lambda, 0)
            End Get
        End Property
    End Class

    ''' <summary>Intercapedine: IDgas 0 resistenza digitata, 1 aria, 2 argon, 3 SF6, 4 krypton.</summary>
    Public Class clsIntGas
        Public descr As String = ""
        Public spess As Double
        Friend mTrasp As clsTrasp, mNr As Integer
        Private mIDgas As Integer, mR As Double

        Public Property IDgas As Integer
            Get
                Return mIDgas
            End Get
            Set(ByVal v As Integer)
                mIDgas = v
                descr = If(v > 0, Choose(v, "Aria", "Argon", "SF6", "Krypton"), "Intercapedine " & mNr)
            End Set
        End Property

        ''' <summary>Con un gas, la resistenza di UNI EN 673; altrimenti quella digitata.</summary>
        Public Property R As Double
            Get
                Return If(mIDgas > 0 AndAlso mTrasp IsNot Nothing, mTrasp.Rgas(mNr), mR)
            End Get
            Set(ByVal v As Double)
                mR = v
            End Set
        End Property
    End Class

    ''' <summary>Superficie vetrata: U (UNI EN 673), tau e q = qi (UNI EN 410) dei vetri 1 (esterno) … nrVetri.</summary>
    Public Class clsTrasp
        Public nrVetri As Byte = 2
        Public Rse As Double = 0.04
        Public Rsi As Double = 0.13
        Public U As Double
        Public tau As Double
        Public q As Double
        Public area As Double
        Public vetro(3) As clsVetro
        Public intGas(2) As clsIntGas
        Private mIncl As Double = 90

        Public Sub New()
            For j As Integer = 1 To 3
                vetro(j) = New clsVetro
                If j < 3 Then intGas(j) = New clsIntGas With {.mTrasp = Me, .mNr = j}
            Next
        End Sub

        ''' <summary>Inclinazione: 0 orizzontale … 90 verticale.</summary>
        Public Property incl As Double
            Get
                Return mIncl
            End Get
            Set(ByVal v As Double)
                If v <> mIncl Then mIncl = v : calcU()
            End Set
        End Property

        ''' <summary>Resistenza dell'intercapedine k (UNI EN 673): 1/(hr + hg); i salti di temperatura
        ''' delle intercapedini, 15 K in tutto, si ripartiscono secondo le resistenze.</summary>
        Friend Function Rgas(ByVal k As Integer) As Double
            Dim n As Integer = Math.Max(nrVetri - 1, k), r(2), dT(2), s As Double
            For j As Integer = 1 To n : dT(j) = 15 / n : Next
            For it As Integer = 1 To 5
                s = 0
                For j As Integer = 1 To n
                    r(j) = If(intGas(j).IDgas > 0, Rgap(j, dT(j)), intGas(j).R) : s += r(j)
                Next
                If s <= 0 Then Exit For
                For j As Integer = 1 To n : dT(j) = 15 * r(j) / s : Next
            Next
            Return r(k)
        End Function

        Private Function Rgap(ByVal k As Integer, ByVal dT As Double) As Double
            ' aria, argon, SF6, krypton a 10 °C: densità, viscosità, conduttività, calore specifico
            Static gRho() As Double = {1.232, 1.699, 6.36, 3.56}
            Static gMu() As Double = {0.00001761, 0.00002164, 0.00001459, 0.000024}
            Static gLam() As Double = {0.02496, 0.01684, 0.01275, 0.009}
            Static gC() As Double = {1008, 519, 614, 245}
            Static ang() As Double = {0, 45, 90}, aA() As Double = {0.16, 0.1, 0.035}, aN() As Double = {0.28, 0.31, 0.38}
            Dim s As Double = intGas(k).spess, i As Integer = intGas(k).IDgas - 1
            If s <= 0 Then Return 0
            Dim Gr As Double = 9.81 * s ^ 3 * dT * gRho(i) ^ 2 / (283 * gMu(i) ^ 2)
            Dim Pr As Double = gMu(i) * gC(i) / gLam(i)
            Dim Nu As Double = Math.Max(1, clsFinestra.interp(mIncl, ang, aA) * (Gr * Pr) ^ clsFinestra.interp(mIncl, ang, aN))
            Dim hr As Double = 4 * 0.0000000567 * 283 ^ 3 / (1 / vetro(k).epsEst + 1 / vetro(k + 1).epsEst - 1)
            Return 1 / (hr + Nu * gLam(i) / s)
        End Function

        Public Sub calcU()
            Dim n As Integer = nrVetri, Rtot As Double = Rse + Rsi
            For j As Integer = 1 To n
                Rtot += vetro(j).res
                If j < n Then Rtot += intGas(j).R
            Next
            U = 1 / Rtot
            ' UNI EN 410: vetri aggiunti uno alla volta dall'esterno; Af(j) assorbimento del vetro j per
            ' radiazione dall'esterno, Ab(j) dall'interno; qi con he = 23, hi = 8 W/m²K.
            Dim T As Double = 1, Rb, D, a, t1, r1 As Double, Af(3), Ab(3), Ro(3) As Double
            For p As Integer = 1 To n
                t1 = vetro(p).tau : r1 = vetro(p).rho : a = 1 - t1 - r1 : D = 1 / (1 - Rb * r1)
                For j As Integer = 1 To p - 1
                    Af(j) += T * r1 * D * Ab(j) : Ab(j) *= t1 * D
                Next
                Af(p) = T * D * a : Ab(p) = a * (1 + t1 * Rb * D)
                T *= t1 * D : Rb = r1 + t1 * t1 * Rb * D
            Next
            tau = T : q = 0 : Ro(1) = 1 / 23
            For j As Integer = 2 To n
                Ro(j) = Ro(j - 1) + intGas(j - 1).R + vetro(j - 1).res * If(j = 2, 1, 0.5) + vetro(j).res * If(j = n, 1, 0.5)
            Next
            For j As Integer = 1 To n
                q += Af(j) * Ro(j) / (Ro(n) + 1 / 8)
            Next
        End Sub
    End Class

End Namespace
