Imports System.Windows.Forms

' Verifiche termoigrometriche. Una sola classe: clsGlaser.Rmax è condiviso.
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
    Private Shared Function Parete(ByVal c As clsClima, ByVal ParamArray s() As Double) As clsParete
        Dim p As New clsParete(If(c, Milano()))
        For i As Integer = 0 To s.Length - 1 Step 3
            p.materiali.Add(New clsMateriale With {.cat = "VAR", .spess = s(i), .lambda = s(i + 1), .mu = s(i + 2)})
        Next
        p.calcTot()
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
        Return Parete(Nothing, 0.25, 0.4, 10, 0.1, 0.04, 1, 0.0002, 0.2, 500000, 0.0125, 0.25, 10)
    End Function

    <Fact>
    Public Sub MeseCriticoEFattoreDiTemperatura()
        ' luglio in riscaldamento (zona F) ma più caldo dell'interno: fuori dalla verifica
        Dim c As clsClima = Milano()
        c.risc(7) = 31
        Dim p As clsParete = Parete(c, 0.25, 0.4, 10, 0.1, 0.04, 1)
        p.condSup.calcola()
        With p.condSup
            ' gennaio, il mese più freddo: 20 °C e 65 % danno 1519 Pa; a 80 % Tsi,min = 16,69 °C
            Assert.Equal(1, .IndMese80) : Assert.Equal(1, .IndMese100)
            Assert.Equal(16.69, .TsupMin80(1), 2) : Assert.Equal(13.22, .TsupMin100(1), 2)
            Assert.Equal((16.69 - 1.7) / (20 - 1.7), .fRsiMax80, 3)
            Assert.Equal(0.25 / (1 - .fRsiMax80), .ResMin80, 6)
            Assert.Equal(0, .TsupMin80(6)) : Assert.Equal(0, .FattTemp80(7))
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
    Private Shared Function MembranaEsterna(Optional ByVal c As clsClima = Nothing) As clsParete
        Return Parete(c, 0.003, 0.2, 1000, 0.1, 0.04, 1, 0.2, 0.4, 10)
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
        Dim g As clsGlaser = Glaser(Parete(Nothing, 0.0002, 0.2, 500000, 0.1, 0.04, 1, 0.0125, 0.25, 10))
        Dim it As clsInterfaccia = g.interfacce(1)
        Assert.True(g.parete.bCond)
        Assert.True(it.Ma(12) > 0 And it.Ma(24) > it.Ma(12))
        Assert.Equal(120, g.nrMesi)
        ' MaMax: il massimo del primo anno, quello che graficoCond disegna
        Assert.Equal(it.Ma.Take(13).Max(), g.MaMax)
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

    ' Le tre verifiche nei loro form, con la località Milano di anit.db e una parete con membrana bituminosa
    ' esterna (sd 200 m), lana minerale e cartongesso: condensa d'inverno, asciuga ad agosto.
    Private Shared Function Prepara() As EvsaLin.My.MyProject.MyForms
        Dim f = EvsaLin.My.MyProject.Forms
        f.frmMainDalvovex.Show()
        EvsaLin.modPan.clima.carica("MI", "Milano")
        EvsaLin.modPan.parete = Parete(EvsaLin.modPan.clima, 0.004, 0.23, 50000, 0.1, 0.04, 1, 0.0125, 0.25, 10)
        Return f
    End Function

    <Fact>
    Public Sub VerificaSuperficiale()
        Dim f = Prepara().frmFattTemp
        f.Show()
        ' Milano, zona E: da ottobre ad aprile; gennaio critico; R = 2,74 > ResMin80
        Assert.Equal(7, f.grdMesi.Rows.Count)
        Assert.Equal("Gennaio", f.grdMesi.Rows(3).HeaderCell.Value)
        Assert.Equal(Drawing.Color.LightYellow, f.grdMesi.Rows(3).Cells(3).Style.BackColor)
        Assert.Equal("Gennaio", f.grdRis.Rows(0).Cells(1).Value)
        Assert.Equal("2.74 m²K/W", f.grdRis.Rows(3).Cells(1).Value)
        Assert.Equal("Verifica superata", f.lblVerifica.Text)
        f.Hide()
    End Sub

    <Fact>
    Public Sub VerificaInterstizialeECondensaAccumulata()
        Dim f = Prepara()
        Dim p = f.frmPress
        p.Show()
        ' interfaccia 1 (membrana / lana): condensa a gennaio (riga 7), evapora ad aprile (riga 13)
        Assert.Equal(13, p.grdPress.Columns.Count)
        Assert.Equal(Drawing.Color.Yellow, p.grdPress.Rows(7).Cells(1).Style.BackColor)
        Assert.Equal(Drawing.Color.Cyan, p.grdPress.Rows(13).Cells(1).Style.BackColor)
        Assert.Equal(p.grdPress.Rows(6).Cells(1).Value, p.grdPress.Rows(7).Cells(1).Value)
        Assert.True(p.btnCond.Enabled)
        ' mesi della relazione: quelli che finiscono con condensa; il mese in cui asciuga no
        Dim ma = Glaser(EvsaLin.modPan.parete, 0.25).interfacce(1).Ma
        Dim k As Integer = Enumerable.Range(2, 11).First(Function(x) ma(x) = 0 And ma(x - 1) > 0)
        Dim chk = Function(m As Integer) p.grpMesi.Controls.OfType(Of CheckBox).First(Function(b) CInt(b.Tag) = (m + 8) Mod 12 + 1).Checked
        Assert.True(chk(k - 1))
        Assert.False(chk(k))
        p.btnCond.PerformClick()
        Dim c = f.frmCond
        Assert.True(c.Visible)
        Assert.Equal(4, c.grdCond.Columns.Count)
        Assert.Equal(Drawing.Color.Yellow, c.grdCond.Rows(3).Cells("Interfaccia1").Style.BackColor)
        Assert.Equal(Drawing.Color.Cyan, c.grdCond.Rows(6).Cells("Interfaccia1").Style.BackColor)
        ' i giorni per asciugare, nel mese in cui l'accumulo torna a zero
        Assert.Single(c.grdCond.Rows.Cast(Of DataGridViewRow), Function(r) TypeOf r.Cells("Giorni1").Value Is Double)
        ' a fine settembre non resta condensa: settembre non è rosso
        Assert.NotEqual(Drawing.Color.Red, c.grdCond.Rows(11).Cells("CondAcc1").Style.BackColor)
        Assert.Equal("Verifica superata", c.lblVerifica.Text)
        Assert.NotNull(c.picCond.Image)
        c.Hide()
    End Sub

End Class
