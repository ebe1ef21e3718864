Imports System.Collections.ObjectModel

Namespace Global.it.anit.base

    Public Class clsParete
        Private mClima As clsClima
        Private mOrient As Integer = 1
        Private mBSupE As Integer = 4
        ''' <summary>
        ''' A clsStrati, so adding, inserting or removing a layer sets bSalvato to False.
        ''' </summary>
        Public materiali As Collection(Of clsMateriale) = New clsStrati(Me)
        Public descr As String = ""
        Public alpha As Double
        Public bSalvato As Boolean
        ''' <summary>
        ''' The defaults match orient 1 with bSupE 4: RsiFlusso(1) and the 0.04 from RseFlusso.
        ''' </summary>
        Public Rse As Double = 0.04
        Public Rsi As Double = 0.13
        Public spess, massaSup, massaSupInt, U As Double
        Public Yie, f, phi, chiInt, chiEst, Yii, Yee As Double
        Public Uest, YieEst, Fest, phiEst, chiIntEst, chiEstEst, YiiEst, YeeEst As Double
        ''' <summary>
        ''' calcTot sets this to one past the last ventilated air gap, or 0 if there is none;
        ''' clsGlaser slices only the layers from this index on.
        ''' </summary>
        Public bVent As Integer
        Public spessFuoriInterc As Double
        Public bGrafMese(12) As Byte
        Public bSelGrafMese As Byte
        Public bCond As Boolean
        Public condSup As clsCondSup
        Public area(0) As Double
        Public areaTot As Double

        Public Sub New(ByVal clima As clsClima)
            mClima = clima
            condSup = New clsCondSup(Me, clima)
        End Sub

        ''' <summary>
        ''' 0 soffitto/copertura, 1 parete, -1 pavimento: reimposta Rsi e Rse.
        ''' </summary>
        Public Property orient() As Integer
            Get
                Return mOrient
            End Get
            Set(ByVal value As Integer)
                mOrient = value
                ' Both resistances follow the flow direction. For example, orient 0 gives Rsi 0.10
                ' and Rse 0.04, or Rse 0.10 when bSupE is 1, 5 or 6.
                Rsi = RsiFlusso(mOrient)
                Rse = RseFlusso(mOrient)
            End Set
        End Property

        ''' <summary>
        ''' 1 superficie interna, 4 esterna, 5 copertura discontinua, 6 camera d'aria fortemente
        ''' ventilata: reimposta Rsi e Rse.
        ''' </summary>
        Public Property bSupE() As Integer
            Get
                Return mBSupE
            End Get
            Set(ByVal value As Integer)
                mBSupE = value
                ' Assigning orient again runs its setter, so Rse follows the new bSupE; Rsi is
                ' recomputed too, which replaces any value set by hand.
                orient = mOrient
            End Set
        End Property

        ' Resistenze superficiali UNI EN ISO 6946 per la direzione del flusso (0 ascendente,
        ' -1 discendente, altrimenti orizzontale); verso un ambiente interno o ventilato Rse = Rsi.
        Private Function RsiFlusso(ByVal dir As Integer) As Double
            If dir = 0 Then Return 0.1
            If dir < 0 Then Return 0.17
            Return 0.13
        End Function

        Private Function RseFlusso(ByVal dir As Integer) As Double
            If mBSupE = 1 Or mBSupE = 5 Or mBSupE = 6 Then Return RsiFlusso(dir)
            Return 0.04
        End Function

        ''' <summary>
        ''' Each layer's Res uses that layer's own orient, while calcDin uses one direction for all
        ''' layers; U is the inverse of Rsi + Rse plus every layer's Res.
        ''' </summary>
        Public Sub calcTot()
            Dim R As Double = Rsi + Rse
            spess = 0 : massaSup = 0 : massaSupInt = 0 : bVent = 0 : spessFuoriInterc = 0
            For i As Integer = 0 To materiali.Count - 1
                With materiali(i)
                    spess += .spess
                    massaSup += .massaSup
                    If .cat <> "INT" Then massaSupInt += .massaSup
                    R += .Res
                    ' A later ventilated gap overwrites an earlier one, so bVent and
                    ' spessFuoriInterc refer to the last gap; spessFuoriInterc includes the gap's
                    ' own thickness.
                    If .cat = "INA" And .vent = 1 Then
                        bVent = i + 1
                        spessFuoriInterc = spess
                    End If
                End With
            Next
            U = 1 / R
        End Sub

        ''' <summary>
        ''' Parametri periodici UNI EN ISO 13786 (periodo 24 h); in estate il flusso è discendente
        ''' nelle coperture e ascendente nei pavimenti, con le loro resistenze superficiali.
        ''' </summary>
        Public Sub calcF()
            ' Summer direction: a ceiling (0, upward flow) becomes -1, a floor (-1) becomes 0, and
            ' a wall keeps its own.
            Dim dirEst As Integer = mOrient
            If mOrient = 0 Then dirEst = -1
            If mOrient < 0 Then dirEst = 0
            Dim u1 As Double
            ' u1 receives the transmittance for this direction and is not kept; U comes from
            ' calcTot.
            calcDin(Rsi, Rse, mOrient, u1, Yie, f, phi, chiInt, chiEst, Yii, Yee)
            ' When the direction is unchanged, the current Rsi and Rse are reused; otherwise the
            ' standard values for the summer direction apply.
            If dirEst = mOrient Then
                calcDin(Rsi, Rse, dirEst, Uest, YieEst, Fest, phiEst, chiIntEst, chiEstEst, YiiEst, YeeEst)
            Else
                calcDin(RsiFlusso(dirEst), RseFlusso(dirEst), dirEst, Uest, YieEst, Fest, phiEst, chiIntEst, chiEstEst, YiiEst, YeeEst)
            End If
        End Sub

        Private Sub calcDin(ByVal Ri As Double, ByVal Re As Double, ByVal dir As Integer, ByRef Ut As Double, ByRef Y As Double, ByRef fa As Double,
                            ByRef sfas As Double, ByRef ki As Double, ByRef ke As Double, ByRef Yi As Double, ByRef Ye As Double)
            Const T As Double = 86400
            Dim R As Double = Ri + Re
            ' Lato 1 (a destra nel prodotto) è l'interno: Z = Zse·Z1·…·Zn·Zsi, strato 1 esterno.
            Dim Z As EvsaLin.MatrCompl = matrR(Re)
            For Each m As clsMateriale In materiali
                Dim r1 As Double = m.resFlusso(dir)
                R += r1
                ' Air gaps and layers with no conductivity, heat capacity or thickness enter as a
                ' pure resistance matrix with no heat storage.
                If m.cat = "INA" Or m.lambda <= 0 Or m.rho * m.C <= 0 Or m.spess <= 0 Then
                    Z = EvsaLin.ProdMat(Z, matrR(r1))
                Else
                    ' Periodic penetration depth: λ 1, ρc 2e6 and a 24 h period give about 0.117
                    ' m, so a 0.2 m layer has x about 1.71.
                    Dim dl As Double = Math.Sqrt(m.lambda * T / (Math.PI * m.rho * m.C))
                    Dim x As Double = m.spess / dl
                    Dim sc As Double = Math.Sinh(x) * Math.Cos(x), cs As Double = Math.Cosh(x) * Math.Sin(x)
                    Dim L As EvsaLin.MatrCompl
                    L.Z11.Re = Math.Cosh(x) * Math.Cos(x) : L.Z11.Im = Math.Sinh(x) * Math.Sin(x)
                    L.Z22 = L.Z11
                    L.Z12.Re = -dl / (2 * m.lambda) * (sc + cs) : L.Z12.Im = -dl / (2 * m.lambda) * (cs - sc)
                    L.Z21.Re = -m.lambda / dl * (sc - cs) : L.Z21.Im = -m.lambda / dl * (sc + cs)
                    Z = EvsaLin.ProdMat(Z, L)
                End If
            Next
            Z = EvsaLin.ProdMat(Z, matrR(Ri))
            ' R sums the resistances for dir, so Ut can differ from the U computed by calcTot.
            Ut = 1 / R
            Dim z12 As Double = EvsaLin.ModCompl(Z.Z12)
            Y = 1 / z12
            ' Decrement factor: the periodic transmittance divided by the steady one.
            fa = Y / Ut
            ' Y12 = -1/Z12: sfasamento in ore del ritardo di arg(Y12), tra 0 e 24.
            sfas = (Math.Atan2(Z.Z12.Im, Z.Z12.Re) - Math.PI) * 12 / Math.PI
            If sfas < 0 Then sfas += 24
            ' The admittances must read Z11 and Z22 before the next line subtracts 1 from them for
            ' the heat capacities.
            Yi = EvsaLin.ModCompl(Z.Z11) / z12
            Ye = EvsaLin.ModCompl(Z.Z22) / z12
            Z.Z11.Re -= 1 : Z.Z22.Re -= 1
            ' T/(2π)·|Z11 − 1|/|Z12| is in J/(m²K), and dividing by 1000 gives kJ/(m²K); ke does
            ' the same with Z22.
            ki = T / (2 * Math.PI) * EvsaLin.ModCompl(Z.Z11) / z12 / 1000
            ke = T / (2 * Math.PI) * EvsaLin.ModCompl(Z.Z22) / z12 / 1000
        End Sub

        ''' <summary>
        ''' Resistance matrix [[1, −r], [0, 1]]; the return variable starts zeroed, so every other
        ''' part stays 0.
        ''' </summary>
        Private Shared Function matrR(ByVal r As Double) As EvsaLin.MatrCompl
            matrR.Z11.Re = 1 : matrR.Z22.Re = 1 : matrR.Z12.Re = -r
        End Function

        ''' <summary>Gli strati: uno aggiunto, inserito o tolto (sostituito: tolto e inserito) rende la struttura non salvata.</summary>
        Private Class clsStrati
            Inherits Collection(Of clsMateriale)
            Private mParete As clsParete

            Public Sub New(ByVal parete As clsParete)
                mParete = parete
            End Sub

            Protected Overrides Sub InsertItem(ByVal i As Integer, ByVal m As clsMateriale)
                MyBase.InsertItem(i, m) : mParete.bSalvato = False
            End Sub

            Protected Overrides Sub RemoveItem(ByVal i As Integer)
                MyBase.RemoveItem(i) : mParete.bSalvato = False
            End Sub
        End Class

    End Class

End Namespace
