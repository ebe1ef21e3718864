Imports System.Reflection
Imports System.Windows.Forms
Imports EvsaLin

Public Class ClimaTests

    ' Chooses province and comune in frmClima as the user does; the main form opens anit.db.
    Private Shared Sub scegli(prov As String, comune As String)
        Global.EvsaLin.My.MyProject.Forms.frmMainDalvovex.Show() ' the forms' MDI parent
        With Global.EvsaLin.My.MyProject.Forms.frmClima
            ' Provinces are matched by prefix, whereas comuni need an exact match because several
            ' names can share the same start.
            .cboProv.SelectedIndex = .cboProv.FindString(prov)
            .cboCom.SelectedIndex = .cboCom.FindStringExact(comune)
        End With
    End Sub

    <Fact>
    Public Sub ChosenLocalityIsLoaded()
        scegli("Milano", "Milano")
        ' Choosing the comune loads the shared clima object with province code, comune, region and
        ' zone.
        Assert.Equal({"MI", "Milano", "LOMBARDIA", "E"}, {clima.sigla, clima.comune, clima.regione, clima.zc})
        Assert.Equal(2404, clima.GG)
        ' Grid rows start with January, so row 6 is July.
        Assert.Equal("25.1", Global.EvsaLin.My.MyProject.Forms.frmClima.grdMesi.Rows(6).Cells(0).Value)
        scegli("Torino", "Sestriere")
        Assert.Equal({"TO", "F", "5165"}, {clima.sigla, clima.zc, Global.EvsaLin.My.MyProject.Forms.frmClima.lblGG.Text})
    End Sub

    <Fact>
    Public Sub TransmittanceCheckFollowsLocality()
        ' frmUlim reads modPan.parete when shown, so the wall must be set before Show.
        modPan.parete = New clsParete(Nothing) With {.orient = 1, .U = 0.29, .massaSupInt = 120, .YieEst = 0.08}
        Dim f = Global.EvsaLin.My.MyProject.Forms.frmUlim
        scegli("Roma", "Roma")
        f.Show()
        ' Zone D walls: 0.34 / 0.36; Ims 305 ≥ 290, light wall checked on Yie < 0.10.
        Assert.Equal({0.34, 0.36}, {f.grdUlim.Rows(0).Cells(0).Value, f.grdUlim.Rows(0).Cells(1).Value})
        Assert.Equal(Drawing.Color.Green, f.grdYie.Rows(2).Cells(0).Style.BackColor)
        Assert.Equal(Drawing.Color.Red, f.grdYie.Rows(1).Cells(0).Style.BackColor)
        f.Hide()
        scegli("Milano", "Milano")
        ' The form is hidden and shown again so that it rebuilds its grids for the new locality.
        f.Show() ' shown again (Mono raises no Activated): the new locality
        ' Zone E from 2016 in Lombardia (row 0 hidden): 0.26 / 0.28; Ims 278 < 290, nothing rated.
        Assert.False(f.grdUlim.Rows(0).Visible)
        Assert.Equal({0.26, 0.28}, {f.grdUlim.Rows(1).Cells(0).Value, f.grdUlim.Rows(1).Cells(1).Value})
        Assert.Equal(Drawing.Color.White, f.grdYie.Rows(2).Cells(0).Style.BackColor)
        Assert.Equal("dal 1° gennaio 2016", f.grdUlim.Rows(1).HeaderCell.Value)
    End Sub

    <Fact>
    Public Sub LimitsByZoneColumnAndRegion()
        ' defUrif and defUlim fill the module arrays Urif and Ulim for a zone, and Ulim also for a
        ' region; the assertions read them by row and column.
        defUrif("A") : defUlim("A", "SICILIA")
        Assert.Equal({0.38, 0.45, 0.46, 3.2}, {Urif(0, 0), Urif(0, 1), Urif(0, 2), Urif(0, 3)})
        defUrif("F") : defUlim("F", "EMILIA")
        Assert.Equal({0.23, 0.2, 0.28, 1.0}, {Urif(0, 0), Urif(1, 0), Ulim(0, 1), Ulim(1, 3)})
        defUrif("E") : defUlim("E", "LOMBARDIA")
        Assert.Equal({0.26, 0.26, 0.28, 1.4}, {Urif(0, 1), Urif(1, 1), Ulim(0, 1), Ulim(0, 3)})
    End Sub

    <Fact>
    Public Sub HeatingSeasonOfZone()
        scegli("Milano", "Milano")
        ' risc gives the heating days of each month: zone E runs from 15 October to 15 April, so
        ' October has 17 days (15–31) and April 15.
        Assert.Equal({17, 30, 31, 31, 28, 31, 15, 0, 0}, {10, 11, 12, 1, 2, 3, 4, 5, 9}.Select(Function(m) clima.risc(m)).ToArray())
        scegli("Agrigento", "Lampedusa e Linosa")
        ' Lampedusa heats only from 1 December to 15 March.
        Assert.Equal({0, 31, 15, 0}, {11, 12, 3, 4}.Select(Function(m) clima.risc(m)).ToArray())
    End Sub

    <Fact>
    Public Sub SummerDayFromStoredData()
        scegli("Roma", "Roma")
        ' Highest at 15 h, Te(7) + swing/2; the hourly horizontal values give back the daily mean Ims.
        Assert.Equal(24.9 + 5.5, clima.tempOraEst(15), 6)
        Assert.Equal(clima.tempOraEst(0), clima.tempOraEst(24))
        Dim somma = Enumerable.Range(0, 24).Sum(Function(h) clima.irrOra(h, 0))
        Assert.InRange(somma / 24, 0.97 * clima.Ims, 1.03 * clima.Ims)
        ' Orientation 3 receives more sun than orientation 7 in the morning, and less in the
        ' afternoon.
        Assert.True(clima.irrOra(9, 3) > clima.irrOra(9, 7) And clima.irrOra(16, 7) > clima.irrOra(16, 3))
        Assert.True(clima.irrOra(12, 1) > clima.irrOra(12, 5))
    End Sub

    <Fact>
    Public Sub SolAirAndAttenuatedTemperature()
        scegli("Napoli", "Napoli")
        modPan.parete = New clsParete(Nothing) With {.Fest = 0.4, .phiEst = 3.5}
        Dim te As New clsTempEst With {.bIrr = 0}
        ' With bIrr 0 no radiation is added, so te equals the plain outdoor temperature at every
        ' hour from 0 to 24.
        For h = 0 To 24 : Assert.Equal(clima.tempOraEst(h), te(h), 9) : Next
        te.bIrr = 1 : te.orient = 3
        ' Ordering by the negated value puts the hottest hour first; because OrderBy is stable,
        ' ties keep the earliest hour.
        Dim picco = Function() Enumerable.Range(0, 24).OrderBy(Function(h) -te(h)).First()
        Dim pE = picco()
        te.orient = 7
        Assert.True(picco() > pE + 2)
        Dim tm = Enumerable.Range(0, 24).Average(Function(h) te(h))
        ' Starting at 4 keeps h − 4 within the range; the value interpolated halfway between h − 4
        ' and h − 3 is te at h − 3.5, matching phiEst 3.5.
        For h = 4 To 24
            Dim ritardo = te(h - 4) + 0.5 * (te(h - 3) - te(h - 4))
            ' The inner surface swings around the daily mean, scaled by Fest 0.4.
            Assert.Equal(tm + 0.4 * (ritardo - tm), te.TsupInt(h), 9)
        Next
    End Sub

    <Fact>
    Public Sub TempestCurvesFollowMass()
        scegli("Roma", "Roma")
        Dim ampiezza = Function(Fest As Double, phi As Double)
                           modPan.parete = New clsParete(Nothing) With {.Fest = Fest, .phiEst = phi, .Rse = 0.04}
                           Dim f = Global.EvsaLin.My.MyProject.Forms.frmTempest
                           ' Activated is raised by hand here so the form fills grdTE for the wall
                           ' just set.
                           f.Show() : evento(f, "frmTempest_Activated")
                           Dim v = Enumerable.Range(0, 24).Select(Function(r) CDbl(f.grdTE.Rows(r).Cells(3).Value)).ToList()
                           ' Returns the swing of column 3 over the 24 rows and the hour of its
                           ' maximum.
                           Return {v.Max() - v.Min(), v.IndexOf(v.Max())}
                       End Function
        Dim leggera = ampiezza(0.8, 2), pesante = ampiezza(0.1, 11)
        ' A heavy wall (Fest 0.1, 11 h) must cut the swing to less than a quarter of a light one's
        ' and peak more than 5 hours later.
        Assert.True(pesante(0) < leggera(0) / 4)
        Assert.True(pesante(1) > leggera(1) + 5)
    End Sub
End Class
