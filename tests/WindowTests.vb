Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports EvsaLin

''' <summary>Serramenti: clsFinestra (UNI EN ISO 10077-1, UNI EN 673, UNI EN 410) e i form che la usano.</summary>
Public Class WindowTests

    Private Shared Function doppioArgon(eps2 As Double) As clsTrasp
        Dim t As New clsTrasp
        For v = 1 To 2
            With t.vetro(v) : .spess = 0.004 : .lambda = 1 : .epsEst = If(v = 1, 0.837, eps2) : .tau = 0.83 : .rho = 0.075 : End With
        Next
        t.intGas(1).spess = 0.016 : t.intGas(1).IDgas = 2
        t.calcU()
        Return t
    End Function

    Private Shared Function finestra(tipo As Integer, opa As Integer, Lw As Double, Hw As Double, Lg As Double, Hg As Double, Optional Hg2 As Double = 0) As clsFinestra
        Dim f As New clsFinestra(Nothing) With {.tipo = tipo, .bOpa = opa}
        f.Lw = Lw : f.Hw = Hw : f.Lg = Lg : f.Hg = Hg : f.Hg2 = Hg2
        Return f
    End Function

    <Fact>
    Public Sub Ug_DoppioVetro4_16_4Argon_UNIEN673()
        ' UNI EN ISO 10077-1 prospetto C.2 (da UNI EN 673): 4-16-4 argon, ε ≤ 0,05 → 1,1; ε 0,837 → 2,6.
        Assert.Equal(1.1, Math.Round(doppioArgon(0.05).U, 1))
        Assert.Equal(2.6, Math.Round(doppioArgon(0.837).U, 1))
        ' UNI EN 410: τ = τ1τ2/(1 - ρ1ρ2)
        Assert.Equal(0.83 * 0.83 / (1 - 0.075 * 0.075), doppioArgon(0.05).tau, 6)
    End Sub

    <Fact>
    Public Sub Uf_PerMateriale_10077AppendiceD()
        Dim t As New clsTelaio With {.indMat = 3}
        Assert.Equal(2.0, t.U)
        t.indMat = 1 : Assert.Equal(2.8, t.U)
        t.indMat = 5 : t.spess = 0.07 : Dim tenero = t.U
        t.indMat = 4 : Assert.True(t.U > tenero)
        ' metallo senza taglio termico: Uf0 5,9 corretto dai rapporti fra aree proiettate e sviluppate
        t.indMat = 6 : Assert.Equal(5.9, t.U, 2)
        t.Afi = 1 : t.Afdi = 2 : t.Afe = 1 : t.Afde = 1
        Assert.Equal(1 / (0.13 / 2 + 1 / 5.9 - 0.17 + 0.04), t.U, 6)
        ' un Uf digitato vale fino al prossimo cambio
        t.U = 1.5 : Assert.Equal(1.5, t.U)
        t.spess = 0.01 : Assert.NotEqual(1.5, t.U)
    End Sub

    <Fact>
    Public Sub AreeEGiunti_DueAnteMista()
        ' 2 ante, vetro sopra (Hg1) e pannello sotto (Hg2)
        Dim f = finestra(6, 1, 1.2, 2.2, 0.45, 1.2, 0.6)
        Assert.Equal({2.64, 1.08, 0.54, 1.02, 6.6, 4.2},
                     {f.area, f.trasp.area, f.pann.area(0), f.telaio.area, f.giuntoTrasp.lungh, f.giuntoPann.lungh}.Select(Function(x) Math.Round(x, 6)))
        f.bOpa = 2 : f.calcArea()
        Assert.Equal({0, 1.62, 0, 10.8}, {f.trasp.area, Math.Round(f.pann.area(0), 6), f.giuntoTrasp.lungh, Math.Round(f.giuntoPann.lungh, 6)})
    End Sub

    <Fact>
    Public Sub Uw_FinestraDueAnte()
        Dim f = finestra(2, 0, 1.2, 1.4, 0.45, 1.15)
        f.trasp = doppioArgon(0.05) : f.calcArea()
        f.telaio.indMat = 4 : f.telaio.U = 1.3
        f.calcPsi(0)
        Assert.Equal(0.08, f.giuntoTrasp.psi)     ' legno, vetro basso emissivo (prospetto E.1)
        f.giuntoTrasp.bMiglio = 1 : f.calcPsi(0)
        Assert.Equal(0.06, f.giuntoTrasp.psi)     ' distanziatori migliorati (prospetto E.2)
        f.calcU()
        Assert.Equal((1.035 * f.trasp.U + 0.645 * 1.3 + 6.4 * 0.06) / 1.68, f.U, 6)
    End Sub

End Class
