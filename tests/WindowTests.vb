Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports EvsaLin

''' <summary>Serramenti: clsFinestra (UNI EN ISO 10077-1, UNI EN 673, UNI EN 410) e i form che la usano.</summary>
Public Class WindowTests

    ' I form vivono su un solo thread, con la finestra principale aperta e un archivio utente
    ' (copia del modello) in una cartella temporanea.
    Private Shared ui As Thread, coda As New Concurrent.BlockingCollection(Of Action)

    ''' <summary>
    ''' Every window test runs its body through here on one long-lived STA thread, so the shared
    ''' default form instances always stay on the thread that created them. The first call starts
    ''' that background thread, which then runs queued actions one at a time, in order.
    ''' </summary>
    Private Shared Sub suUI(a As Action)
        If ui Is Nothing Then
            ui = New Thread(Sub()
                                For Each x In coda.GetConsumingEnumerable() : x() : Next
                            End Sub) With {.IsBackground = True}
            ui.SetApartmentState(ApartmentState.STA) : ui.Start()
        End If
        ' Each call waits on its own event, and any exception raised on the UI thread is handed
        ' back through err.
        Dim err As Exception = Nothing, fatto As New ManualResetEventSlim
        coda.Add(Sub()
                     Try
                         ' The user database is reopened only when no open connection exists, as
                         ' on the first call.
                         If connUte Is Nothing OrElse connUte.State <> ConnectionState.Open Then apri()
                         F.frmMainDalvovex.Show()
                         ' DoEvents runs messages posted by the body before the caller is
                         ' released.
                         a() : Application.DoEvents()
                     Catch ex As Exception
                         err = ex
                     End Try
                     fatto.Set()
                 End Sub)
        fatto.Wait()
        ' The rethrow keeps the full text and stack of the UI-thread exception, but not its type.
        If err IsNot Nothing Then Throw New Exception(err.ToString)
    End Sub

    Private Shared ReadOnly Property F As EvsaLin.My.MyProject.MyForms
        Get
            Return EvsaLin.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Copies the model over RHTu.mdb in a fixed temporary folder, overwriting it. suUI only calls
    ''' this when the connection is missing or closed, so later tests share the data saved earlier.
    ''' </summary>
    Private Shared Sub apri()
        dirUte = Path.Combine(Path.GetTempPath(), "serramentiTest")
        Directory.CreateDirectory(dirUte)
        File.Copy(Path.Combine(dirAppl, "DATI", "modUte.mdb"), Path.Combine(dirUte, "RHTu.mdb"), True)
        connUte = Activator.CreateInstance(GetType(frmGeom).Assembly.GetType("System.Data.OleDb.OleDbConnection"))
        connUte.ConnectionString = "Data Source=" & Path.Combine(dirUte, "RHTu.mdb") & "; Jet OLEDB:Database Password=" & psswd
        connUte.Open()
    End Sub

    ' Risponde alle finestre di messaggio come l'utente, col risultato dato.
    Private Shared Function rispondi(r As DialogResult) As Windows.Forms.Timer
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                   d.DialogResult = r
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Sub scrivi(t As TextBox, v As String)
        t.Text = v
        ' Calling OnKeyUp with Enter after setting the text runs the form's key-up handling, as if
        ' the user had confirmed the value.
        t.GetType().GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' Both panes are 4 mm with conductivity 1, τ 0.83 and ρ 0.075. Pane 1 has ε 0.837 and pane 2
    ''' has eps2, with a 16 mm cavity of gas 2 between them; U is computed before returning.
    ''' </summary>
    Private Shared Function doppioArgon(eps2 As Double) As clsTrasp
        Dim t As New clsTrasp
        For v = 1 To 2
            With t.vetro(v) : .spess = 0.004 : .lambda = 1 : .epsEst = If(v = 1, 0.837, eps2) : .tau = 0.83 : .rho = 0.075 : End With
        Next
        t.intGas(1).spess = 0.016 : t.intGas(1).IDgas = 2
        t.calcU()
        Return t
    End Function

    ''' <summary>
    ''' The new window becomes modFin.finestra, which is the one window the forms read and edit.
    ''' </summary>
    Private Shared Function finestra(tipo As Integer, opa As Integer, Lw As Double, Hw As Double, Lg As Double, Hg As Double, Optional Hg2 As Double = 0) As clsFinestra
        Dim f As New clsFinestra(clima) With {.tipo = tipo, .bOpa = opa}
        f.Lw = Lw : f.Hw = Hw : f.Lg = Lg : f.Hg = Hg : f.Hg2 = Hg2
        modFin.finestra = f
        Return f
    End Function

    ' Due ante, vetro sopra e pannello sotto, con telaio, vetro, giunti e pannello.
    Private Shared Function mista() As clsFinestra
        ' Type 6 with bOpa 1 and a 1.2 × 2.2 m overall size; each glazed field is 0.45 × 1.2 m,
        ' over a 0.6 m panel.
        Dim f = finestra(6, 1, 1.2, 2.2, 0.45, 1.2, 0.6)
        f.trasp = doppioArgon(0.05) : f.calcArea()
        f.telaio.indMat = 3
        ' calcPsi(0) derives the glass joint psi from frame and glazing, while the panel joint is
        ' set to 0.1 by hand.
        f.calcPsi(0) : f.giuntoPann.psi = 0.1
        f.pann.materiali.Add(New clsMateriale With {.cat = "ISO", .descr = "Isolante", .spess = 0.03, .lambda = 0.035, .rho = 30})
        f.pann.U = 0.9 : f.descr = "Prova"
        Return f
    End Function

    <Fact>
    Public Sub Ug_DoppioVetro4_16_4Argon_UNIEN673()
        ' UNI EN ISO 10077-1 prospetto C.2 (da UNI EN 673): 4-16-4 argon, ε ≤ 0,05 → 1,1; non trattato → 2,6.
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
        ' With a 70 mm frame, indMat 4 must give a higher U than indMat 5.
        t.indMat = 5 : t.spess = 0.07 : Dim tenero = t.U
        t.indMat = 4 : Assert.True(t.U > tenero)
        ' metallo senza taglio termico: Uf0 5,9 corretto dai rapporti fra aree proiettate e sviluppate
        t.indMat = 6 : Assert.Equal(5.9, t.U, 2)
        t.Afi = 1 : t.Afdi = 2 : t.Afe = 1 : t.Afde = 1
        ' 1/(0.13·1/2 + 1/5.9 − 0.17 + 0.04·1/1) = 1/0.1045 ≈ 9.57.
        Assert.Equal(1 / (0.13 / 2 + 1 / 5.9 - 0.17 + 0.04), t.U, 6)
        ' un Uf digitato vale fino al prossimo cambio
        t.U = 1.5 : Assert.Equal(1.5, t.U)
        ' Changing the thickness discards the typed 1.5 and computes U again.
        t.spess = 0.01 : Assert.NotEqual(1.5, t.U)
    End Sub

    <Fact>
    Public Sub AreeEGiunti_DueAnteMista()
        Dim f = finestra(6, 1, 1.2, 2.2, 0.45, 1.2, 0.6)
        ' The values are 1.2 × 2.2 = 2.64 overall and 2 × 0.45 × 1.2 = 1.08 of glass. The rest are
        ' 2 × 0.45 × 0.6 = 0.54 of panel, 2.64 − 1.62 = 1.02 of frame, and joints 4 × (0.45 + 1.2)
        ' = 6.6 and 4 × (0.45 + 0.6) = 4.2.
        Assert.Equal({2.64, 1.08, 0.54, 1.02, 6.6, 4.2},
                     {f.area, f.trasp.area, f.pann.area(0), f.telaio.area, f.giuntoTrasp.lungh, f.giuntoPann.lungh}.Select(Function(x) Math.Round(x, 6)))
        f.bOpa = 2 : f.calcArea()
        ' With bOpa 2 the panel takes over the glazed part: area 1.08 + 0.54 = 1.62, and joint
        ' length 6.6 + 4.2 = 10.8.
        Assert.Equal({0, 1.62, 0, 10.8}, {f.trasp.area, Math.Round(f.pann.area(0), 6), f.giuntoTrasp.lungh, Math.Round(f.giuntoPann.lungh, 6)})
    End Sub

    <Fact>
    Public Sub Uw_FinestraDueAnte()
        ' Type 2 without panel: Aw 1.68, glass 2 × 0.45 × 1.15 = 1.035, frame 0.645, and joint 4 ×
        ' (0.45 + 1.15) = 6.4.
        Dim f = finestra(2, 0, 1.2, 1.4, 0.45, 1.15)
        f.trasp = doppioArgon(0.05) : f.calcArea()
        f.telaio.indMat = 4 : f.telaio.U = 1.3
        f.calcPsi(0)
        Assert.Equal(0.08, f.giuntoTrasp.psi)     ' legno, vetro basso emissivo (prospetto E.1)
        f.giuntoTrasp.bMiglio = 1 : f.calcPsi(0)
        Assert.Equal(0.06, f.giuntoTrasp.psi)     ' distanziatori migliorati (prospetto E.2)
        f.calcU()
        ' Uw = (Ag·Ug + Af·Uf + l·ψ)/Aw, using the improved ψ 0.06 set just above.
        Assert.Equal((1.035 * f.trasp.U + 0.645 * 1.3 + 6.4 * 0.06) / 1.68, f.U, 6)
    End Sub

    <Fact>
    Public Sub NuovaFinestra()
        suUI(Sub()
                 modFin.finestra = New clsFinestra(clima)
                 Dim t As New frmTipoSerr
                 t.Show() : evento(t, "frmTipoSerr_Activated")
                 ' misto trasparente/opaco, che un tipo sotto il 5 non offre
                 t.rbtFin6.Checked = True : t.cboMat.SelectedIndex = 2
                 ' Material index 2 is accepted for type 6, but once type 2 is chosen Avanti is
                 ' disabled until material 0 is picked.
                 t.rbtFin2.Checked = True : Assert.False(t.btnAvanti.Enabled)
                 t.cboMat.SelectedIndex = 0
                 t.btnAvanti.PerformClick()
                 With F.frmGeom
                     ' The areas asserted next show that "1,2" is read as 1.2, like the
                     ' point-written values.
                     .txtLw.Text = "1,2" : .txtHw.Text = "1.4" : .txtLg.Text = "0.45" : .txtHg1.Text = "1.15"
                     Assert.Equal({"1.68", "1.04", "0.65", "6.40"}, {.txtAw.Text, .txtAg.Text, .lblAf.Text, .txtLunghG.Text})
                     Assert.True(F.frmMainDalvovex.btnTelaio.Enabled)
                     ' A glazed width of 0.7 is rejected: the field turns red and the frame button
                     ' is disabled again.
                     .txtLg.Text = "0.7"
                     Assert.Equal(Color.Red, .txtLg.BackColor)
                     Assert.False(F.frmMainDalvovex.btnTelaio.Enabled)
                     ' tipo libero: il giunto digitato
                     modFin.finestra.tipo = 9 : .aggiorna() : scrivi(.txtLunghG, "5.5")
                     Assert.Equal(5.5, modFin.finestra.giuntoTrasp.lungh)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub Telaio()
        suUI(Sub()
                 Dim fin = mista()
                 With F.frmTelai
                     .Show() : evento(F.frmTelai, "frmTelai_Activated")
                     .rbtMatPla.Checked = True : .rbtPla2.Checked = True
                     Assert.Equal("2.2", .txtUf.Text)
                     .rbtMatMet.Checked = True : .rbtMetSenza.Checked = True
                     ' altro materiale e ritorno: il sottotipo si sceglie di nuovo
                     .rbtMatPla.Checked = True : .rbtMatMet.Checked = True
                     ' After switching material away and back, indMat is 6 exactly when the
                     ' no-break metal option is still checked.
                     Assert.Equal(.rbtMetSenza.Checked, fin.telaio.indMat = 6)
                     .rbtMetSenza.Checked = True
                     scrivi(.txtAfe, "0.9") : scrivi(.txtAfde, "0.8")
                     ' These area pairs set an error on txtAfe and blank Uf, until Afe 0.5 with
                     ' Afde 1.8 is accepted.
                     Assert.NotEqual("", .errArea.GetError(.txtAfe)) : Assert.Equal("", .txtUf.Text)
                     scrivi(.txtAfde, "1.8") : scrivi(.txtAfe, "1.5") : Assert.NotEqual("", .errArea.GetError(.txtAfe))
                     scrivi(.txtAfe, "0.5") : Assert.NotEqual("", .txtUf.Text)
                     scrivi(.txtAfdi, "0") : Assert.Equal("", .txtUf.Text)
                     scrivi(.txtAfi, "0.9") : scrivi(.txtAfdi, "0.9")
                     ' 1/(0.13·0.9/0.9 + 1/5.9 − 0.17 + 0.04·0.5/1.8), shown with two decimals.
                     Assert.Equal(Format(1 / (0.13 + 1 / 5.9 - 0.17 + 0.04 * 0.5 / 1.8), "0.00"), .txtUf.Text)
                     ' un Uf digitato resta dopo un'area vuota per un momento
                     .txtUf.Text = "1.5" : scrivi(.txtAfdi, "") : scrivi(.txtAfdi, "0.9")
                     Assert.Equal("1.50", .txtUf.Text)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub SuperficieVetrata()
        suUI(Sub()
                 finestra(2, 0, 1.2, 1.4, 0.45, 1.15)
                 Dim v = F.frmVetri
                 v.Show() : evento(v, "frmVetri_Activated")
                 ' Row 3 gets a new glass, which is saved to the archive and added. r keeps its
                 ' archive row for the deletion at the end.
                 evento(v, "grdSerr_CellClick", 3)
                 v.txtDescrVetro.Text = "Basso emissivo" : v.txtSpessVetro.Text = "4" : v.txtLambda.Text = "1"
                 v.txtEps.Text = "0.05" : v.txtTau.Text = "0.83" : v.txtRho.Text = "0.075"
                 v.cmdSalvaVetro.PerformClick() : v.cmdAggiungi.PerformClick()
                 Dim r = v.grdVetri.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(0).Value) = "Basso emissivo").Index
                 evento(v, "grdSerr_CellClick", 1) : v.txtEps.Text = "0.837" : v.cmdAggiungi.PerformClick()
                 evento(v, "grdSerr_CellClick", 2) : v.txtSpessInterc.Text = "16"
                 ' With an entered resistance the add button is enabled. The test then switches to
                 ' a computed argon cavity instead.
                 v.rbtInsRes.Checked = True : scrivi(v.txtResInterc, "0.2") : Assert.True(v.btnAggInterc.Enabled)
                 v.rbtCalcRes.Checked = True : v.rbtGasArgon.Checked = True : v.btnAggInterc.PerformClick()
                 ' Panes of ε 0.837 and 0.05 around a 16 mm argon cavity must give the same U as
                 ' doppioArgon(0.05), to three decimals.
                 Assert.Equal(Format(doppioArgon(0.05).U, "0.000"), v.txtUw.Text)
                 Assert.Equal("Argon", v.grdSerr.Rows(2).HeaderCell.Value)
                 ' An inclination of 120 raises an error; 90 is restored before continuing.
                 v.txtIncl.Text = "120" : Assert.NotEqual("", v.errVetri.GetError(v.txtIncl))
                 v.txtIncl.Text = "90"
                 evento(v, "grdSerr_CellClick", 1) : evento(v, "grdVetri_CellClick", r)
                 ' Yes confirms removing the saved glass from the archive.
                 Using rispondi(DialogResult.Yes) : v.btnElimVetro.PerformClick() : End Using
                 Assert.DoesNotContain(v.grdVetri.Rows.Cast(Of DataGridViewRow), Function(x) CStr(x.Cells(0).Value) = "Basso emissivo")
             End Sub)
    End Sub

    <Fact>
    Public Sub Giunzioni()
        suUI(Sub()
                 Dim fin = mista()
                 fin.telaio.indMat = 7 : fin.giuntoTrasp.psi = 0
                 With F.frmGiunti
                     .Show() : evento(F.frmGiunti, "frmGiunti_Activated")
                     ' With indMat 7 the computed glass joint psi is 0.11, and 0.08 with improved
                     ' spacers; a typed panel psi goes straight into giuntoPann.
                     .btnCalcPsi.PerformClick() : Assert.Equal("0.11", .txtPsiG.Text)
                     .chkMiglio.Checked = True : Assert.Equal("0.08", .txtPsiG.Text)
                     .txtPsiP.Text = "0.15" : Assert.Equal(0.15, fin.giuntoPann.psi)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub PannelloOpaco()
        suUI(Sub()
                 Dim p = F.frmPannello, fin = finestra(2, 2, 1.2, 2.2, 0.45, 1.9)
                 p.Show() : evento(p, "frmParete_Activated")
                 ' Adds a layer from the given category, archive row, thickness and position.
                 Dim strato = Sub(cat As String, riga As Integer, sp As String, pos As Integer)
                                  p.cboCat.SelectedIndex = p.cboCat.FindString(cat)
                                  evento(p, "grdMat_CellClick", riga) : p.txtSpess.Text = sp : p.updNr.Value = pos
                                  p.btnAgg.PerformClick()
                              End Sub
                 strato("ISO", 0, "0.03", 1)
                 strato("MET", 0, "0.002", 1)
                 ' Both earlier layers went in at position 1, so the metal sits first and the
                 ' insulation second. Replacing position 2 gives the order asserted next.
                 p.rbtSost.Checked = True : strato("MET", 2, "0.001", 2)
                 Assert.Equal({"Acciaio", "Alluminio (leghe)"}, fin.pann.materiali.Select(Function(m) m.descr))
                 p.updNr.Value = 1
                 Using rispondi(DialogResult.Yes) : p.btnElim.PerformClick() : End Using
                 Assert.Equal("Alluminio (leghe)", fin.pann.materiali.Single().descr)
                 Assert.Equal(3, p.grdStrati.Rows.Count)
                 ' Only the aluminium layer remains: 1/(0.17 + 0.001/160), where 0.17 is the
                 ' surface resistances shown with it.
                 Assert.Equal(Format(1 / (0.17 + 0.001 / 160), "0.000"), p.txtU.Text)
                 ' A typed U of 0.8 is stored directly, and the resistance shown is 1/0.8 = 1.25.
                 scrivi(p.txtU, "0.8") : Assert.Equal(0.8, fin.pann.U) : Assert.Equal("1.25", p.lblRes.Text)
                 Assert.NotNull(p.picGraf.Image)
             End Sub)
    End Sub

    <Fact>
    Public Sub RisultatiEVerifiche()
        suUI(Sub()
                 Dim fin = mista(), r = F.frmRisFin
                 ' With an empty climate code, activation asks a question that is answered No.
                 clima.sigla = ""
                 Using rispondi(DialogResult.No)
                     r.Show() : evento(r, "frmRisFin_Activated")
                 End Using
                 Assert.Equal({"Telaio", "Superficie vetrata", "Giunto vetro/telaio", "Pannello opaco", "Giunto pannello/telaio", "TOTALE"},
                              r.grdRis.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.HeaderCell.Value)))
                 ' The total is each area or length times its U or ψ, divided by the 2.64 m²
                 ' overall area.
                 Assert.Equal((1.08 * fin.trasp.U + 1.02 * fin.telaio.U + 0.54 * 0.9 + 6.6 * fin.giuntoTrasp.psi + 4.2 * 0.1) / 2.64, fin.U, 6)
                 Assert.Equal(fin.U.ToString("0.00"), r.grdRis.Rows(5).Cells(2).Value)
                 ' Torino, zona E: finestre 1,80 / 1,40 (riferimento), 1,90 / 1,40 (limite); Milano: legge regionale
                 clima.carica("TO", "Torino") : evento(r, "frmRisFin_Activated")
                 Assert.Equal({"1.80", "1.40", "1.90", "1.40"}, {r.grdUrif.Rows(0).Cells(0).Value, r.grdUrif.Rows(0).Cells(1).Value, r.grdUrif.Rows(1).Cells(0).Value, r.grdUrif.Rows(1).Cells(1).Value})
                 Assert.Equal("E", r.lblZC.Text)
                 clima.carica("MI", "Milano") : evento(r, "frmRisFin_Activated")
                 Assert.Equal({"Dal 1°gennaio 2016", "1.40"}, {r.grdUrif.Columns(0).HeaderCell.Value, r.grdUrif.Rows(1).Cells(0).Value})
                 Assert.Contains("regionale", r.grpRif.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub SalvaRiapriElimina()
        suUI(Sub()
                 Dim fin = mista()
                 fin.calcU()
                 Using rispondi(DialogResult.OK) : evento(F.frmMainDalvovex, "salvaFin") : End Using
                 ' The second save of the same window is answered Yes. The Single lookup below
                 ' shows only one "Prova" row exists afterwards.
                 Using rispondi(DialogResult.Yes) : evento(F.frmMainDalvovex, "salvaFin") : End Using
                 Dim a = F.frmApriFin
                 a.Show() : evento(a, "frmApriFin_Activated")
                 Dim r = a.grdFin.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(0).Value) = "Prova").Index
                 evento(a, "grdPar_CellClick", r) : a.btnApri.PerformClick()
                 Dim g = modFin.finestra
                 ' Opening builds a new window object; U is recomputed and must match the saved
                 ' one to nine decimals.
                 Assert.NotSame(fin, g)
                 g.calcU()
                 Assert.Equal(fin.U, g.U, 9)
                 Assert.Equal({6, 1, 3}, {g.tipo, g.bOpa, g.telaio.indMat})
                 Assert.Equal({fin.trasp.area, fin.pann.area(0), fin.giuntoPann.lungh, fin.trasp.U, fin.telaio.U}.Select(Function(x) Math.Round(x, 9)),
                              {g.trasp.area, g.pann.area(0), g.giuntoPann.lungh, g.trasp.U, g.telaio.U}.Select(Function(x) Math.Round(x, 9)))
                 Assert.Equal({"Argon", "Isolante"}, {g.trasp.intGas(1).descr, g.pann.materiali(0).descr})
                 a = F.frmApriFin : a.Show() : evento(a, "frmApriFin_Activated")
                 evento(a, "grdPar_CellClick", r)
                 Using rispondi(DialogResult.Yes) : a.btnElim.PerformClick() : End Using
                 Assert.Equal(0, a.grdFin.Rows.Cast(Of DataGridViewRow).Count(Function(x) CStr(x.Cells(0).Value) = "Prova"))
             End Sub)
    End Sub

    <Fact>
    Public Sub RiapertoMetalloTieneIlTelaio()
        suUI(Sub()
                 ' metallo con taglio termico, mostrato nel Telaio e salvato; poi un telaio in PVC
                 Dim fin = mista()
                 ' A metal frame with indMat 7 and a 12 mm thickness, with its glass joint psi
                 ' derived before saving.
                 fin.descr = "Metallo" : fin.telaio.indMat = 7 : fin.telaio.spess = 0.012 : fin.calcPsi(0)
                 Dim t = F.frmTelai
                 t.Show() : evento(t, "frmTelai_Activated")
                 Using rispondi(DialogResult.OK) : evento(F.frmMainDalvovex, "salvaFin") : End Using
                 ' mista() makes a different window current, and Telai is activated with its frame
                 ' before the metal one is reopened.
                 mista() : evento(t, "frmTelai_Activated")
                 Dim a = F.frmApriFin
                 a.Show() : evento(a, "frmApriFin_Activated")
                 evento(a, "grdPar_CellClick", a.grdFin.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells(0).Value) = "Metallo").Index)
                 a.btnApri.PerformClick()
                 Dim g = modFin.finestra
                 ' Activating Telai on the reopened window must keep indMat 7, the frame U to two
                 ' decimals and the derived joint psi.
                 evento(t, "frmTelai_Activated")
                 Assert.Equal(7, g.telaio.indMat)
                 Assert.Equal(fin.telaio.U, g.telaio.U, 2)
                 g.calcPsi(0) : Assert.Equal(fin.giuntoTrasp.psi, g.giuntoTrasp.psi)
             End Sub)
    End Sub

End Class
