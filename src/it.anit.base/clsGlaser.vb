Imports System.Collections.ObjectModel

Namespace Global.it.anit.base

    ''' <summary>
    ''' Metodo di Glaser mensile (UNI EN ISO 13788, par. 6) sugli strati interni alla camera
    ''' ventilata (bVent). interfacce: superficie esterna, confini tra le fette, superficie interna.
    ''' </summary>
    Public Class clsGlaser
        Public parete As clsParete
        ''' <summary>
        ''' Index 0 is the outer surface, each later entry closes one slice, and index N is the
        ''' inner surface; each calcCond call rebuilds the list.
        ''' </summary>
        Public interfacce As New Collection(Of clsInterfaccia)
        ''' <summary>
        ''' Largest stored moisture at any interface, taken over the first simulated year only.
        ''' </summary>
        Public MaMax As Double
        ' Resistenza massima di una fetta: condivisa, così la scelta "Suddivisione" di frmPress
        ' vale anche per i calcoli creati dopo (frmPress, frmCond, relazione).
        Public Shared Rmax As Double = 0.25
        Public nrMesi As Integer = 12
        ' Permeabilità al vapore dell'aria [kg/(m s Pa)]
        Private Const delta0 As Double = 0.0000000002

        Public Sub New(ByVal par As clsParete)
            parete = par
        End Sub

        Public Sub calcCond()
            Dim cs As clsCondSup = parete.condSup
            Dim clima As clsClima = cs.mClima
            Dim strati As New List(Of clsMateriale), nFette As New List(Of Integer)
            cs.calcola()
            interfacce.Clear()
            interfacce.Add(New clsInterfaccia)
            Dim Rt As Double = parete.Rse + parete.Rsi
            ' bVent, set by clsParete.calcTot, is one past the last ventilated air gap (0 if
            ' none), so only the later layers are sliced and added to Rt.
            For i As Integer = parete.bVent To parete.materiali.Count - 1
                Dim mat As clsMateriale = parete.materiali(i)
                ' ceil(Res/Rmax) with a small tolerance, and at least one: with Rmax 0.25, Res 0.6
                ' gives 3 slices and Res 0.5 gives 2, not 3 from rounding.
                Dim nf As Integer = Math.Max(1, CInt(Math.Ceiling(mat.Res / Rmax - 0.000001)))
                For k As Integer = 1 To nf
                    Dim it As New clsInterfaccia
                    it.spess = mat.spess / nf
                    interfacce.Add(it)
                    strati.Add(mat) : nFette.Add(nf)
                Next
                Rt += mat.Res
            Next
            Dim N As Integer = interfacce.Count - 1
            ' profili di temperatura e di saturazione per mese
            For m As Integer = 1 To 12
                ' Each temperature is the share of Rt counted from outside, starting at Rse: Rse
                ' 0.04, Rsi 0.13, one slice of 0.25, Te 0 and Ti 20 give 1.90 °C at interface 0
                ' and 13.81 °C at interface 1.
                Dim r1 As Double = parete.Rse, Te As Double = clima.Te(m), Ti As Double = cs.Ti(m)
                For k As Integer = 0 To N
                    If k > 0 Then r1 += strati(k - 1).Res / nFette(k - 1)
                    interfacce(k).Temp(m) = Te + (Ti - Te) * r1 / Rt
                    interfacce(k).PressS(m) = clsCondSup.Psat(interfacce(k).Temp(m))
                Next
            Next
            ' ciclo da ottobre, prolungato di anno in anno (max 10) finché resta condensa a settembre
            Dim Ma(N), p(N), Z(N) As Double, fisso(N) As Boolean
            ' The floor on the denominator avoids a division by zero across slices with no vapour
            ' resistance.
            Dim pend = Function(x As Integer, y As Integer) (p(y) - p(x)) / Math.Max(Z(y) - Z(x), 0.000000001)
            MaMax = 0 : nrMesi = 12 : parete.bCond = False
            For j As Integer = 1 To 120
                ' j = 1 gives October, j = 4 January and j = 12 September.
                Dim m As Integer = (j + 8) Mod 12 + 1
                Dim giorni As Integer = DateTime.DaysInMonth(2001, m)
                ' Mean of the outdoor and indoor relative humidity in percent, used for layers
                ' with an sd table.
                Dim ur As Double = 50 * (clima.Pe(m) / clsCondSup.Psat(clima.Te(m)) + cs.Pi(m) / clsCondSup.Psat(cs.Ti(m)))
                For k As Integer = 1 To N
                    Dim mat As clsMateriale = strati(k - 1)
                    Z(k) = Z(k - 1) + If(mat.mu = -1, clsFinestra.interp(ur, mat.ur, mat.sd), mat.spEq) / nFette(k - 1)
                    fisso(k) = Ma(k) > 0 AndAlso k < N
                    p(k) = interfacce(k).PressS(m)
                Next
                p(0) = clima.Pe(m) : p(N) = cs.Pi(m) : fisso(0) = True : fisso(N) = True
                ' filo teso sotto la curva di saturazione tra punti fissi (piano p - sd)
                Dim a As Integer = 0
                Do While a < N
                    Dim b As Integer = a + 1
                    Do While Not fisso(b) : b += 1 : Loop
                    ' The lowest slope from a, up to the next pinned point, is where the line
                    ' touches saturation; that point is pinned and the points before it go on the
                    ' line. Example: 600 Pa at Z 0 and the next pinned point at 1400 Pa, Z 2 give
                    ' slope 400; a saturation of 800 at Z 1 gives slope 200, so that point is
                    ' pinned.
                    Dim sMin As Double = pend(a, b), bOld As Integer = b
                    For k As Integer = a + 1 To bOld - 1
                        If pend(a, k) < sMin Then sMin = pend(a, k) : b = k
                    Next
                    fisso(b) = True
                    For k As Integer = a + 1 To b - 1
                        p(k) = p(a) + sMin * (Z(k) - Z(a))
                    Next
                    a = b
                Loop
                ' condensa (> 0) o evaporazione (< 0) nel mese ai punti fissi interni
                Dim prec As Integer = 0
                For k As Integer = 1 To N - 1
                    Dim it As clsInterfaccia = interfacce(k)
                    it.Gc(j) = 0
                    If fisso(k) Then
                        Dim succ As Integer = k + 1
                        Do While Not fisso(succ) : succ += 1 : Loop
                        ' Inner slope minus outer slope, times delta0 and the seconds in the
                        ' month: a positive value condenses and a negative one evaporates.
                        Dim g As Double = delta0 * giorni * 86400 * (pend(k, succ) - pend(prec, k))
                        ' When evaporation would exceed the stored moisture, t1 gets the days
                        ' needed to dry (Ma 0.1, g -0.3 and 30 days give 10) and the loss stops at
                        ' Ma.
                        If Ma(k) + g <= 0 Then
                            If g < 0 Then it.t1 = giorni * Ma(k) / -g
                            g = -Ma(k)
                        End If
                        If g > 0 Then it.bCond = True
                        it.Gc(j) = g : Ma(k) += g
                        prec = k
                    End If
                    it.Ma(j) = Ma(k)
                    If j <= 12 AndAlso Ma(k) > MaMax Then MaMax = Ma(k)
                Next
                If j <= 12 Then
                    For k As Integer = 0 To N : interfacce(k).Press(m) = p(k) : Next
                End If
                ' Each September the run stops if nothing is stored; otherwise bCond is set and
                ' another year follows, up to ten.
                If j Mod 12 = 0 Then
                    nrMesi = j
                    If Ma.Max() <= 0 Then Exit For
                    parete.bCond = True
                End If
            Next
        End Sub

    End Class

    Public Class clsInterfaccia
        ''' <summary>
        ''' Temp, PressS and Press are indexed by calendar month, Press for the first year only; Gc
        ''' and Ma are indexed by step j, counted from October.
        ''' </summary>
        Public Temp(12), PressS(12), Press(12) As Double
        Public Gc(120), Ma(120) As Double
        Public bCond As Boolean
        Public spess As Double
        Public t1 As Double
    End Class

End Namespace
