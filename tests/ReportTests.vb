Imports System.Windows.Forms

Public Class ReportTests

    ' Clicks btn and answers the save dialog it opens with the file name given.
    Private Shared Sub SalvaCome(btn As Button, file As String)
        ' The save dialog is modal and PerformClick blocks until it closes, so a timer started
        ' beforehand finds the dialog every 200 ms, fills it in and presses Save.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick,
            Sub()
                ' OpenForms is copied to a list first because pressing Save closes the form while
                ' the loop is still running.
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    ' The Save button is matched with the & mnemonic removed, and the file name is
                    ' typed into the editable (DropDown) combo box of the same form.
                    Dim sv = Trova(Of Button)(frm, Function(b) b.Text.Replace("&", "") = "Save")
                    If sv IsNot Nothing Then
                        t.Stop()
                        Trova(Of ComboBox)(frm, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                        sv.PerformClick()
                    End If
                Next
            End Sub
        t.Start()
        btn.PerformClick()
    End Sub

    ''' <summary>
    ''' Searches the control tree depth first and returns the first match, or Nothing when no
    ''' control matches.
    ''' </summary>
    Private Shared Function Trova(Of T As Control)(c As Control, cond As Func(Of T, Boolean)) As T
        For Each x As Control In c.Controls
            If TypeOf x Is T AndAlso cond(DirectCast(x, T)) Then Return DirectCast(x, T)
            Dim r = Trova(Of T)(x, cond)
            If r IsNot Nothing Then Return r
        Next
        Return Nothing
    End Function

    Private Shared Function FileTemp(ext As String) As String
        ' Format "N" gives the GUID as 32 digits without hyphens, so every report gets its own
        ' temp file.
        Return IO.Path.Combine(IO.Path.GetTempPath(), "rep" & Guid.NewGuid().ToString("N") & ext)
    End Function

    ' The locality chosen in frmClima, as the user does, with no limits known before.
    Private Shared Sub scegli(prov As String)
        Dim f = EvsaLin.My.MyProject.Forms
        f.frmMainDalvovex.Show()
        ' Clearing both limit arrays means any limit in the report must come from this locality
        ' choice.
        Array.Clear(anitRif.Urif, 0, anitRif.Urif.Length) : Array.Clear(anitRif.Ulim, 0, anitRif.Ulim.Length)
        With f.frmClima
            .cboProv.SelectedIndex = .cboProv.FindString(prov)
            .cboCom.SelectedIndex = -1 : .cboCom.SelectedIndex = 0 ' the capoluogo, chosen again where it was
        End With
    End Sub

    ' Milano chosen in frmClima, with a humid summer (80 % outside): behind a polyethylene barrier
    ' outside rock wool condensate is left at the end of September.
    Private Shared Function RelazioneParete() As EvsaLin.frmRtfRep
        Dim f = EvsaLin.My.MyProject.Forms
        scegli("Milano")
        Dim c = EvsaLin.modPan.clima
        ' From May to September the outdoor vapour pressure is set to 80 % of saturation, which
        ' leaves condensate behind the barrier at the end of summer.
        For m = 5 To 9
            c.Pe(m) = 0.8 * clsCondSup.Psat(c.Te(m))
        Next
        Dim p As New clsParete(c) With {.descr = "Parete prova"}
        p.materiali.Add(New clsMateriale With {.cat = "IMP", .descr = "Barriera al vapore in polietilene", .spess = 0.001, .rho = 920, .lambda = 0.33, .C = 2200, .mu = 100000})
        p.materiali.Add(New clsMateriale With {.cat = "ISO", .descr = "Pannello in lana di roccia", .spess = 0.1, .rho = 100, .lambda = 0.038, .C = 1030, .mu = 1})
        p.materiali.Add(New clsMateriale With {.cat = "INT", .descr = "Intonaco di gesso", .spess = 0.0125, .rho = 1200, .lambda = 0.35, .C = 1000, .mu = 10})
        ' The report reads the wall's totals and its calcF results, so both run before the
        ' document is built.
        p.calcTot() : p.calcF()
        p.bGrafMese(1) = 1
        EvsaLin.modPan.parete = p
        EvsaLin.modPan.TE = Nothing ' frmTempest not opened: no inertial check (other tests may leave TE set)
        f.frmRtfRep.Show()
        ' The document is built from modPan.parete and modPan.clima as they are set at this
        ' moment.
        f.frmRtfRep.creaDocParete()
        ' Setting the index to −1 first makes choosing Milano a change again, so the comune
        ' handler runs even if Milano was already selected.
        f.frmClima.cboCom.SelectedIndex = -1
        f.frmClima.cboCom.SelectedIndex = f.frmClima.cboCom.FindStringExact("Milano")
        Return f.frmRtfRep
    End Function

    <Fact>
    Public Sub RelazioneParete_DatiVerificheCondensaEVoceDiCapitolato()
        Dim rep = RelazioneParete()
        ' Ddl holds the document text with strings in double quotes, so the checks look for whole
        ' quoted values.
        Dim ddl = rep.view.Ddl
        Assert.Contains("""Struttura: Parete prova""", ddl)
        Assert.Contains("""" & Format(EvsaLin.modPan.parete.U, "0.000") & """", ddl)
        Assert.Contains("""Verifica trasmittanza""", ddl)
        Assert.Contains("""0.26 W/m²K""", ddl) ' Milano, walls: reference and limit from 2016 (Lombardia)
        Assert.Contains("""0.28 W/m²K""", ddl)
        Assert.Contains("""Verifica del rischio di formazione di muffe superficiali""", ddl)
        Assert.Contains("""Condensa accumulata""", ddl)
        Assert.Contains("""VOCE DI CAPITOLATO""", ddl)
        Assert.Contains("Resources\Logo.png", ddl)
        rep.Close()
    End Sub

    <Fact>
    Public Sub RelazioneFinestra_AreeUeVerificaLimite()
        Dim f = EvsaLin.My.MyProject.Forms
        scegli("Torino")
        Dim fin = EvsaLin.modFin.finestra
        fin.descr = "Finestra prova" : fin.tipo = 1 : fin.bOpa = 0
        fin.Lw = 1.2 : fin.Hw = 1.5 : fin.Lg = 1.0 : fin.Hg = 1.3
        fin.telaio.U = 1.8 : fin.trasp.U = 1.1 : fin.giuntoTrasp.psi = 0.06
        f.frmGeom.imgFin.Image = New Drawing.Bitmap(120, 150)
        Dim rep = f.frmRtfRep
        rep.Show()
        rep.creaDocFinestra(fin)
        Dim ddl = rep.view.Ddl
        Assert.Contains("Serramento: Finestra prova", ddl)
        ' Window area 1.2·1.5 = 1.8 m², glass 1.0·1.3 = 1.3 m², frame 1.8 − 1.3 = 0.5 m², glass
        ' edge 2·(1.0 + 1.3) = 4.6 m; (1.43 + 0.9 + 0.276) / 1.8 ≈ 1.45.
        Assert.Contains(" = 1.45 W/m²K", ddl) ' (1.3·1.1 + 0.5·1.8 + 4.6·0.06) / 1.8, never computed before
        Assert.Contains(" = 1.9 W/m²K", ddl)  ' Torino, zone E, from 2015
        Assert.Contains("Limite verificato", ddl)
        rep.Close()
    End Sub

    <Fact>
    Public Sub Pagine_PulsantiEcasellaLimitata_EsportaRtfEPdf()
        Dim rep = RelazioneParete()
        Dim n = rep.view.Renderer.FormattedDocument.PageCount
        Assert.True(n > 2)
        Assert.Equal("1", rep.txtPag.Text)
        rep.btnNext.PerformClick() : Assert.Equal(2, rep.view.Page)
        rep.btnLast.PerformClick() : Assert.Equal(n.ToString, rep.txtPag.Text)
        rep.btnBack.PerformClick() : Assert.Equal(n - 1, rep.view.Page)
        ' A page number beyond the end is clamped to the last page, in both the text box and the
        ' viewer.
        rep.txtPag.Text = "99" : Assert.Equal(n.ToString, rep.txtPag.Text) : Assert.Equal(n, rep.view.Page)
        rep.btnFirst.PerformClick() : Assert.Equal(1, rep.view.Page)
        ' Zooming out from the default view switches the viewer to full-page zoom.
        rep.btnZoomMeno.PerformClick() : Assert.Equal(MigraDoc.Rendering.Forms.Zoom.FullPage, rep.view.Zoom)

        Dim U = Format(EvsaLin.modPan.parete.U, "0.000")
        Dim rtf = FileTemp(".rtf"), pdf = FileTemp(".pdf")
        SalvaCome(rep.btnRTF, rtf)
        Dim testo = IO.File.ReadAllText(rtf)
        Assert.StartsWith("{\rtf1", testo)
        ' The RTF writes the U value as the last text of a group, so it is followed by "}".
        Assert.Contains(" " & U & "}", testo)
        Assert.Contains("\jpegblip", testo)
        ' The PDF opens in the system viewer afterwards, which this machine may lack.
        Try
            SalvaCome(rep.btnPDF, pdf)
        Catch ex As System.ComponentModel.Win32Exception
        End Try
        ' The PDF bytes are read as Windows-1252 text so that the text operator "(U) Tj" can be
        ' searched for.
        Dim b = Text.Encoding.GetEncoding(1252).GetString(IO.File.ReadAllBytes(pdf))
        Assert.Contains("(" & U & ") Tj", b)
        ' Opened with PdfSharp in import mode, the saved PDF must have as many pages as the
        ' rendered document.
        Assert.Equal(n, PdfSharp.Pdf.IO.PdfReader.Open(pdf, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import).PageCount)
        rep.Close()
    End Sub

    <Fact>
    Public Sub Stampa_SullaStampantePredefinita()
        ' The printer's stand-in is the cups-pdf queue (README): each job ends as a PDF in ~/PDF.
        Dim cartella = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in the folder are recorded so that only the job printed here is counted.
        Dim prima = If(IO.Directory.Exists(cartella), IO.Directory.GetFiles(cartella), {})
        Dim rep = RelazioneParete()
        Dim n = rep.view.Renderer.FormattedDocument.PageCount
        ' The print dialog is answered through the timer: first Cancel, then OK.
        alProssimo("DialogForm", Sub(d) d.DialogResult = DialogResult.Cancel)
        rep.btnPrint.PerformClick() ' Annulla: nothing printed
        alProssimo("DialogForm", Sub(d) d.DialogResult = DialogResult.OK)
        rep.btnPrint.PerformClick()
        Dim pagine = 0, fine = Now.AddSeconds(90)
        ' Polls every 500 ms for up to 90 s; Single throws while there is no new file, and Open
        ' throws while the file is incomplete, so the loop simply tries again.
        Do While pagine = 0 And Now < fine
            Threading.Thread.Sleep(500)
            Try
                Dim nuovo = IO.Directory.GetFiles(cartella).Except(prima).Single()
                pagine = PdfSharp.Pdf.IO.PdfReader.Open(nuovo, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import).PageCount
            Catch ex As Exception ' not there yet, or still being written
            End Try
        Loop
        Assert.Equal(n, pagine)
        ' After the wait, exactly one new file must exist, proving the cancelled request printed
        ' nothing.
        Threading.Thread.Sleep(3000) ' a job sent by Annulla would have come first
        Assert.Single(IO.Directory.GetFiles(cartella).Except(prima))
        rep.Close()
    End Sub

End Class
