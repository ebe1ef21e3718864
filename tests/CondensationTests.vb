Imports System.Windows.Forms

' Verifiche termoigrometriche (issue 6). Una sola classe: clsGlaser.Rmax è condiviso.
Public Class CondensationTests

    ' Clima tipo Milano (UNI 10349): Te [°C] da gennaio, Pe all'80 % di umidità; riscaldamento ottobre-aprile.
    Private Shared Function Milano() As clsClima
        Dim c As New clsClima(Nothing)
        Dim te() As Double = {0, 1.7, 4.2, 9.2, 14, 17.9, 22.5, 25.1, 24.1, 20.4, 14, 7.9, 3.1}
        For m As Integer = 1 To 12
            c.Te(m) = te(m) : c.Pe(m) = 0.8 * clsCondSup.Psat(te(m))
            c.risc(m) = IIf(m <= 4 Or m >= 10, 1, 0)
        Next
        c.sigla = "MI"
        Return c
    End Function

    ' strati dall'esterno: (spessore [m], lambda [W/mK], mu)
    Private Shared Function Parete(ByVal ParamArray s() As Double) As clsParete
        Dim p As New clsParete(Milano())
        For i As Integer = 0 To s.Length - 1 Step 3
            p.materiali.Add(New clsMateriale With {.cat = "VAR", .spess = s(i), .lambda = s(i + 1), .mu = s(i + 2)})
        Next
        p.Rse = 0.04 : p.Rsi = 0.13 : p.U = 0.3
        Return p
    End Function

    Private Shared Function Glaser(ByVal p As clsParete, Optional ByVal Rmax As Double = 25000) As clsGlaser
        clsGlaser.Rmax = Rmax
        Dim g As New clsGlaser(p)
        g.calcCond()
        clsGlaser.Rmax = 0.25
        Return g
    End Function

    ' mattone, lana minerale, barriera al vapore (sd 100 m), cartongesso
    Private Shared Function BarrieraInterna() As clsParete
        Return Parete(0.25, 0.4, 10, 0.1, 0.04, 1, 0.0002, 0.2, 500000, 0.0125, 0.25, 10)
    End Function

    <Fact>
    Public Sub MeseCriticoEFattoreDiTemperatura()
        Dim p As clsParete = BarrieraInterna()
        p.condSup.calcola()
        With p.condSup
            ' gennaio, il mese più freddo: 20 °C e 65 % danno 1519 Pa; a 80 % Tsi,min = 16,69 °C
            Assert.Equal(1, .IndMese80) : Assert.Equal(1, .IndMese100)
            Assert.Equal(16.69, .TsupMin80(1), 2) : Assert.Equal(13.22, .TsupMin100(1), 2)
            Assert.Equal((16.69 - 1.7) / (20 - 1.7), .fRsiMax80, 3)
            Assert.Equal(0.25 / (1 - .fRsiMax80), .ResMin80, 6)
            Assert.Equal(0, .TsupMin80(6))
        End With
    End Sub

    <Fact>
    Public Sub BarrieraInternaNonCondensa()
        Dim g As clsGlaser = Glaser(BarrieraInterna())
        Assert.Equal(5, g.interfacce.Count)
        Assert.Equal(0, g.MaMax)
        Assert.False(g.parete.bCond)
        Assert.DoesNotContain(g.interfacce, Function(i) i.bCond)
        ' gennaio: temperatura e pressioni tra esterno e interno
        Assert.Equal(1519.0, g.interfacce(4).Press(1), 0)
        Assert.True(g.interfacce(1).Temp(1) > 1.7 And g.interfacce(1).Temp(1) < 20)
    End Sub

    ' membrana esterna sd 3 m, lana minerale, mattone: condensa d'inverno sotto la membrana, asciuga a luglio
    Private Shared Function MembranaEsterna() As clsParete
        Return Parete(0.003, 0.2, 1000, 0.1, 0.04, 1, 0.2, 0.4, 10)
    End Function

    <Fact>
    Public Sub BarrieraEsternaCondensaEAsciuga()
        Dim g As clsGlaser = Glaser(MembranaEsterna())
        Dim it As clsInterfaccia = g.interfacce(1)
        Assert.True(it.bCond)
        Assert.Equal(0, it.Gc(1))
        ' gennaio (4° mese da ottobre): in condensa la pressione è quella di saturazione
        Assert.True(it.Gc(4) > 0)
        Assert.Equal(it.PressS(1), it.Press(1), 6)
        Assert.Equal(it.Ma(3) + it.Gc(4), it.Ma(4), 9)
        Assert.True(it.Gc(7) < 0)
        Assert.Equal(g.MaMax, it.Ma.Max())
        ' asciutta a luglio (10), dopo t1 giorni
        Assert.True(it.Ma(9) > 0 And it.Ma(10) = 0)
        Assert.InRange(it.t1, 0.1, 30)
        Assert.False(g.parete.bCond)
        Assert.Equal(12, g.nrMesi)
    End Sub

    <Fact>
    Public Sub BarrieraEsternaNonAsciuga()
        Dim g As clsGlaser = Glaser(Parete(0.0002, 0.2, 500000, 0.1, 0.04, 1, 0.0125, 0.25, 10))
        Dim it As clsInterfaccia = g.interfacce(1)
        Assert.True(g.parete.bCond)
        Assert.True(it.Ma(12) > 0 And it.Ma(24) > it.Ma(12))
        Assert.Equal(120, g.nrMesi)
        Assert.Equal(g.MaMax, it.Ma.Max())
    End Sub

    <Fact>
    Public Sub SuddivisioneCambiaLeInterfacce()
        Dim p As clsParete = MembranaEsterna()
        Assert.Equal(4, Glaser(p).interfacce.Count)
        ' lana 2,5 m²K/W in 10 fette, mattone 0,5 in 2: 1 + 1 + 10 + 2 interfacce
        Dim g As clsGlaser = Glaser(p, 0.25)
        Assert.Equal(14, g.interfacce.Count)
        Assert.Equal(0.01, g.interfacce(2).spess, 9)
    End Sub

    ' Condensa accumulata: la tabella di scriviCond per l'interfaccia 1 (mesi da ottobre)
    <Fact>
    Public Sub TabellaCondensaAccumulata()
        Dim g As clsGlaser = Glaser(MembranaEsterna())
        Dim grd As New DataGridView
        grd.Columns.Add("colMese", "Mese")
        grd.Rows.Add(12)
        EvsaLin.modPan.scriviCond(grd, g)
        Assert.Equal(4, grd.Columns.Count)
        Assert.Equal(Drawing.Color.Yellow, grd.Rows(3).Cells("Interfaccia1").Style.BackColor)
        Assert.Equal(Drawing.Color.Cyan, grd.Rows(6).Cells("Interfaccia1").Style.BackColor)
        Assert.Equal(g.interfacce(1).Ma(5), grd.Rows(4).Cells("CondAcc1").Value)
        Assert.Equal(g.interfacce(1).t1, grd.Rows(9).Cells("Giorni1").Value)
    End Sub

End Class
