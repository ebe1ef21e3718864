' Builds formatted reports with MigraDoc for either a window element or a multi-layer wall, shows
' them in an embedded preview control, and exports the previewed document to RTF, PDF or a
' printer. creaDocFinestra and creaDocParete each create a Document, restyle it with
' DefinisciStili, fill one or more sections through the scrivi* helpers, add page furniture that
' loops over the sections already present, then serialize the document to DDL and load it into the
' preview. The helpers read shared program-wide state (finestra, parete, clima, TE, anitRif, other
' forms' pictures and grids) and write chart images to the user's temp folder, which the document
' then references by path. The export, print and paging handlers all work from the preview's
' loaded document, so they need one of the two build methods to have run first.
Imports MigraDoc
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.IO
Imports MigraDoc.DocumentObjectModel.Tables
Imports MigraDoc.DocumentObjectModel.Styles
Imports System.IO
Imports System.Drawing.Graphics
Imports System.Drawing.Bitmap
Imports PdfSharp
Imports PdfSharp.Pdf
Imports it.anit.base

''' <summary>
''' MDI child form that hosts the report preview plus the buttons and page box used to browse,
''' export and print the current report.
''' </summary>
Public Class frmRtfRep

    ''' <summary>
    ''' Single preview control for the form; its Ddl, Document, Renderer and Page properties are the
    ''' shared state that every export, print and navigation handler reads, so a report must be
    ''' loaded here before those handlers do anything useful.
    ''' </summary>
    Public view As New MigraDoc.Rendering.Forms.DocumentPreview
    ''' <summary>
    ''' Total page count of the loaded report, found by moving the preview to its last page; it is
    ''' the upper bound that txtPag_TextChanged clamps typed page numbers to.
    ''' </summary>
    Dim pagTot As Integer
    ''' <summary>
    ''' Sizes the preview to pnlView and anchors it on all four sides, so it grows and shrinks with
    ''' the panel; this has to follow InitializeComponent because pnlView only exists after that
    ''' call.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.MdiParent = frmMainDalvovex
        view.Height = pnlView.Height
        view.Width = pnlView.Width
        ' AnchorStyles members are distinct bit flags, so adding them gives the same value as
        ' combining them with Or.
        view.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Bottom + AnchorStyles.Right
        pnlView.Controls.Add(view)
    End Sub
    ''' <summary>
    ''' Builds the window report: styles first so headings and fonts apply to the content, then one
    ''' section of content, then the footer, which only reaches sections that already exist when it
    ''' runs.
    ''' </summary>
    Public Sub creaDocFinestra(ByRef fin As clsFinestra)
        Dim doc As Document = New Document()
        DefinisciStili(doc)
        doc.AddSection()
        scriviFin(doc.LastSection, fin)
        DefinisciPieDiPagina(doc)
        ' The preview is fed a DDL string rather than the object; it parses that text into its own
        ' Document, which is what view.Document later returns to the export handlers.
        view.Ddl = DdlWriter.WriteToString(doc)
        view.Zoom = Rendering.Forms.Zoom.BestFit
        ' Jumping to the last page is how the page count is learned: for a three-page report
        ' view.Page becomes 3, the label shows "/ 3", and the preview then goes back to page 1.
        view.LastPage()
        pagTot = view.Page
        lblPagTot.Text = "/ " & pagTot
        view.FirstPage()
        txtPag.Text = view.Page.ToString
    End Sub
    ''' <summary>
    ''' Writes the window section: a title, then a drawing-plus-dimensions table when the shared
    ''' window's type is below 9, then a bordered summary of areas, lengths and transmittances with
    ''' an optional limit column.
    ''' </summary>
    Private Sub scriviFin(ByRef sezione As Section, ByRef fin As clsFinestra)

        sezione.AddParagraph("Serramento: " & fin.descr, "Heading1")
        sezione.AddParagraph("")
        sezione.AddParagraph("")

        Dim para As Paragraph
        Dim Bf2 As FormattedText

        ' Types 9 and above skip the drawing and the overall dimensions entirely and go straight
        ' to the summary table.
        If finestra.tipo < 9 Then
            ' Five columns of 3, 7, 1, 0.5 and 3 cm: the drawing sits in the 7 cm column 1, the
            ' symbol in column 2, the "=" in column 3 and the value in column 4; column 0 is left
            ' empty as a margin.
            Dim tab As Table = sezione.AddTable()
            tab.AddColumn(Unit.FromCentimeter(3))
            tab.AddColumn(Unit.FromCentimeter(7))
            tab.AddColumn(Unit.FromCentimeter(1))
            tab.AddColumn(Unit.FromCentimeter(0.5))
            tab.AddColumn(Unit.FromCentimeter(3))

            ' The geometry form's picture is written to fin.jpg in the temp folder and the
            ' document only stores that path, so the file must still be there when the document is
            ' rendered for preview, export or print; each new window report overwrites it.
            Dim str As String = My.Computer.FileSystem.SpecialDirectories.Temp
            frmGeom.imgFin.Image.Save(str & "\fin.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

            Dim rig As Row = tab.AddRow
            rig.VerticalAlignment = VerticalAlignment.Center
            Dim cell As Cell = rig.Cells(1)
            ' MergeDown 7 makes the drawing span eight rows: this first row, three rows from the
            ' loop below, and the Hw, Lg, H1 and H2 rows, which are all added unconditionally so
            ' the count always matches.
            cell.MergeDown = 7
            cell.AddImage(str & "\fin.jpg")

            Dim colonna As Column
            colonna = tab.Columns(2)
            ' Symbols are right-aligned against the centred "=" so each line reads as a tight
            ' "symbol = value" group.
            colonna.Format.Alignment = ParagraphAlignment.Right
            colonna = tab.Columns(3)
            colonna.Format.Alignment = ParagraphAlignment.Center

            Dim k As Integer
            ' Only the last of the three new rows is filled (with Lw); the two before it stay
            ' empty and push the dimension lines down beside the drawing.
            For k = 1 To 3
                rig = tab.AddRow
            Next

            cell = rig(2)
            para = New Paragraph
            para.AddText("L")
            ' AddFormattedText returns just the new run, so Subscript applies to the "w" alone and
            ' the cell reads L with a subscript w.
            Bf2 = para.AddFormattedText("w")
            Bf2.Subscript = True
            cell.Add(para)

            cell = rig(3)
            cell.AddParagraph("=")

            cell = rig(4)
            cell.AddParagraph(Format(finestra.Lw, "0.00") & " m")

            rig = tab.AddRow
            cell = rig(2)
            para = New Paragraph
            para.AddText("H")
            Bf2 = para.AddFormattedText("w")
            Bf2.Subscript = True
            cell.Add(para)

            cell = rig(3)
            cell.AddParagraph("=")

            cell = rig(4)
            cell.AddParagraph(Format(finestra.Hw, "0.00") & " m")

            rig = tab.AddRow
            cell = rig(2)
            para = New Paragraph
            para.AddText("L")
            Bf2 = para.AddFormattedText("g")
            Bf2.Subscript = True
            cell.Add(para)

            cell = rig(3)
            cell.AddParagraph("=")

            cell = rig(4)
            cell.AddParagraph(Format(finestra.Lg, "0.00") & " m")

            rig = tab.AddRow
            cell = rig(2)
            para = New Paragraph
            para.AddText("H")
            Bf2 = para.AddFormattedText("1")
            Bf2.Subscript = True
            cell.Add(para)

            cell = rig(3)
            cell.AddParagraph("=")

            cell = rig(4)
            cell.AddParagraph(Format(finestra.Hg, "0.00") & " m")

            ' This row is always added to keep the eight-row merge intact; it only gets content
            ' when the second height is positive, so a window with Hg2 = 0 leaves a blank line
            ' here.
            rig = tab.AddRow
            If finestra.Hg2 > 0 Then
                cell = rig(2)
                para = New Paragraph
                para.AddText("H")
                Bf2 = para.AddFormattedText("2")
                Bf2.Subscript = True
                cell.Add(para)

                cell = rig(3)
                cell.AddParagraph("=")

                cell = rig(4)
                cell.AddParagraph(Format(finestra.Hg2, "0.00") & " m")
            End If
            ' Two empty paragraphs separate the dimension table from the summary table that
            ' follows.
            sezione.AddParagraph()

            sezione.AddParagraph()
        End If

        ' Summary table: column 0 (3 cm, borders removed) is an indent, column 1 holds row labels,
        ' column 2 geometric data, column 3 transmittance, and column 4 the limit check when a
        ' climate is set.
        Dim tab2 As Table = sezione.AddTable()
        tab2.Borders.Width = 1

        tab2.AddColumn(Unit.FromCentimeter(3))
        Dim col As Column = tab2.Columns(0)
        col.Borders.Width = Unit.FromMillimeter(0)

        tab2.AddColumn(Unit.FromCentimeter(4))
        Dim h As Integer
        For h = 1 To 2
            tab2.AddColumn(Unit.FromCentimeter(3))
        Next

        ' Column 4 exists only when clima.sigla is non-empty, and every later access to cell 4 is
        ' guarded by the same test; the two conditions must stay in step or the row index goes out
        ' of range.
        If clima.sigla <> "" Then
            tab2.AddColumn(Unit.FromCentimeter(4))
        End If

        Dim rigi As Row
        Dim celli As Cell

        ' Header row; the label cell is shaded but left blank so the grey band runs across the
        ' whole header.
        rigi = tab2.AddRow
        celli = rigi(1)
        celli.Shading.Color = Colors.LightGray


        celli = rigi(2)
        celli.Shading.Color = Colors.LightGray
        celli.AddParagraph("Dati geometrici")

        celli = rigi(3)
        celli.Shading.Color = Colors.LightGray
        celli.AddParagraph("Trasmittanza")

        If clima.sigla <> "" Then
            celli = rigi(4)
            celli.AddParagraph("Valori limite")
            celli.Shading.Color = Colors.LightGray
        End If


        rigi = tab2.AddRow
        celli = rigi(1)
        celli.Shading.Color = Colors.LightGray
        celli.AddParagraph("Telaio")

        celli = rigi(2)
        para = New Paragraph
        para.AddText("A")
        Bf2 = para.AddFormattedText("f")
        Bf2.Subscript = True
        para.AddText(" = " & fin.telaio.area & " m²")
        celli.Add(para)

        celli = rigi(3)
        para = New Paragraph
        para.AddText("U")
        Bf2 = para.AddFormattedText("f")
        Bf2.Subscript = True
        para.AddText(" = " & Format(fin.telaio.U, "0.00") & " W/m²K")
        celli.Add(para)

        ' bOpa chooses which parts are listed: 0 gives glazing rows only, 1 gives both glazing and
        ' opaque panel rows, 2 or more gives panel rows only.
        If finestra.bOpa < 2 Then
            rigi = tab2.AddRow
            rigi.VerticalAlignment = VerticalAlignment.Top
            celli = rigi(1)
            celli.Shading.Color = Colors.LightGray
            celli.AddParagraph("Superficie vetrata")

            celli = rigi(2)
            para = New Paragraph
            para.AddText("A")
            Bf2 = para.AddFormattedText("g")
            Bf2.Subscript = True
            para.AddText(" = " & fin.trasp.area & " m²")
            celli.Add(para)

            celli = rigi(3)
            para = New Paragraph
            para.AddText("U")
            Bf2 = para.AddFormattedText("g")
            Bf2.Subscript = True
            para.AddText(" = " & Format(fin.trasp.U, "0.00") & " W/m²K")
            celli.Add(para)

            rigi = tab2.AddRow
            celli = rigi(1)
            celli.Shading.Color = Colors.LightGray
            celli.AddParagraph("Giunto vetro/telaio")

            celli = rigi(2)
            para = New Paragraph
            para.AddText("L")
            Bf2 = para.AddFormattedText("g")
            Bf2.Subscript = True
            para.AddText(" = " & fin.giuntoTrasp.lungh & " m")
            celli.Add(para)

            celli = rigi(3)
            para = New Paragraph
            ' The Y is drawn in the Symbol font so it renders as the Greek capital psi, followed
            ' by a subscript p, for the linear transmittance of the joint.
            Dim font As New Font("Symbol")
            Bf2 = para.AddFormattedText("Y", font)
            Bf2 = para.AddFormattedText("p")
            Bf2.Subscript = True
            para.AddText(" = " & Format(fin.giuntoTrasp.psi, "0.00") & " W/m K")
            celli.Add(para)
        End If

        If finestra.bOpa > 0 Then
            rigi = tab2.AddRow
            rigi.VerticalAlignment = VerticalAlignment.Top
            celli = rigi(1)
            celli.Shading.Color = Colors.LightGray
            celli.AddParagraph("Pannello opaco")

            celli = rigi(2)
            para = New Paragraph
            para.AddText("A")
            Bf2 = para.AddFormattedText("p")
            Bf2.Subscript = True
            ' Only the first element of the panel's area array is reported.
            para.AddText(" = " & fin.pann.area(0) & " m²")
            celli.Add(para)

            celli = rigi(3)
            para = New Paragraph
            para.AddText("U")
            Bf2 = para.AddFormattedText("p")
            Bf2.Subscript = True
            para.AddText(" = " & Format(fin.pann.U, "0.00") & " W/m²K")
            celli.Add(para)

            rigi = tab2.AddRow
            celli = rigi(1)
            celli.Shading.Color = Colors.LightGray
            celli.AddParagraph("Giunto pannello/telaio")

            celli = rigi(2)
            para = New Paragraph
            para.AddText("L")
            Bf2 = para.AddFormattedText("p")
            Bf2.Subscript = True
            para.AddText(" = " & fin.giuntoPann.lungh & " m")
            celli.Add(para)

            celli = rigi(3)
            para = New Paragraph
            Dim font As New Font("Symbol")
            Bf2 = para.AddFormattedText("Y", font)
            Bf2 = para.AddFormattedText("p")
            Bf2.Subscript = True
            para.AddText(" = " & Format(fin.giuntoPann.psi, "0.00") & " W/m K")
            celli.Add(para)

        End If

        ' The total row is always written, whatever mix of glazing and panel rows came before it.
        rigi = tab2.AddRow
        rigi.VerticalAlignment = VerticalAlignment.Top
        celli = rigi(1)
        celli.Shading.Color = Colors.LightGray
        celli.AddParagraph("TOTALE")

        celli = rigi(2)
        para = New Paragraph
        para.AddText("A")
        Bf2 = para.AddFormattedText("w")
        Bf2.Subscript = True
        para.AddText(" = " & fin.area & " m²")
        celli.Add(para)

        celli = rigi(3)
        para = New Paragraph
        para.AddText("U")
        Bf2 = para.AddFormattedText("w")
        Bf2.Subscript = True
        para.AddText(" = " & Format(fin.U, "0.00") & " W/m²K")
        celli.Add(para)

        ' The limit cell shows the reference value from row 0, column 3 of the limit table, then a
        ' verdict on a new line inside the same paragraph.
        If clima.sigla <> "" Then
            celli = rigi(4)
            para = New Paragraph
            para.AddText("U")
            Bf2 = para.AddFormattedText("w,lim")
            Bf2.Subscript = True
            para.AddText(" = " & anitRif.Ulim(0, 3) & " W/m²K")
            para.AddLineBreak()

            ' The comparison is strict: with a limit of 2.0, a U of 1.8 turns the cell green,
            ' while a U of exactly 2.0 turns it red with white text.
            If finestra.U < anitRif.Ulim(0, 3) Then
                para.AddText("Limite verificato")
                celli.Shading.Color = Colors.LightGreen
            Else
                para.AddText("Limite non verificato")
                celli.Shading.Color = Colors.Red
                celli.Format.Font.Color = Colors.White
            End If

            celli.Add(para)
        End If

    End Sub

    ''' <summary>
    ''' Appends a specification section for one material, taken from the first vociCap row matching
    ''' both name and category; nothing is added when no row matches or when the stored name is
    ''' empty.
    ''' </summary>
    Private Sub scriviVoceCap(ByRef doc As Document, ByVal nome As String, ByVal cat As String)
        ' OleDb binds "?" placeholders by position, so the two parameters must be added in this
        ' order, name then category; their "@" names are not used for matching.
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM vociCap WHERE nome = ? AND cat = ?", connDalvovex)
        ' A Nothing argument is sent as an empty string, so a material without a name or category
        ' queries for "" rather than for a null value.
        cmd.Parameters.AddWithValue("@nome", If(nome, ""))
        cmd.Parameters.AddWithValue("@cat", If(cat, ""))
        Dim dbReader As System.Data.OleDb.OleDbDataReader
        dbReader = cmd.ExecuteReader()

        If dbReader.HasRows = False Then
            dbReader.Close()
            Exit Sub
        End If

        dbReader.Read()

        ' A matching row whose nome field is empty is treated like no match: the reader is closed
        ' and no section is created.
        If dbReader("nome").ToString = "" Then
            dbReader.Close()
            Exit Sub
        End If

        Dim sec As Section
        ' Each specification gets its own section, so it starts on a new page and, because header
        ' and footer are defined later, still receives them.
        sec = doc.AddSection()

        sec.AddParagraph("VOCE DI CAPITOLATO", "Heading2")
        sec.AddParagraph(nome, "Heading2")
        sec.AddParagraph()

        Dim i As Integer
        Dim par As String
        Dim para As Paragraph
        ' Up to six text columns par1 to par6 become justified paragraphs in order; null or empty
        ' ones are skipped without leaving a gap.
        For i = 1 To 6
            If IsDBNull(dbReader("par" & i)) = False Then
                par = dbReader("par" & i).ToString
                If par <> "" Then
                    para = sec.AddParagraph(par)
                    para.Format.Alignment = ParagraphAlignment.Justify
                End If
            End If
        Next

        sec.AddParagraph()

        ' Only category "IMP" gets the property table; for every property column a row is added
        ' just when the value is neither null nor empty, so the table can end up with no rows at
        ' all.
        If cat = "IMP" Then
            Dim tabri As Table = sec.AddTable()
            tabri.AddColumn(Unit.FromCentimeter(6))
            tabri.AddColumn(Unit.FromCentimeter(5))
            Dim rig As Row = Nothing

            If IsDBNull(dbReader("materiale")) = False AndAlso dbReader("materiale").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Materiale:")
                rig.Cells(1).AddParagraph(dbReader("materiale").ToString)
            End If

            If IsDBNull(dbReader("FilmMicroporoso")) = False AndAlso dbReader("FilmMicroporoso").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Film microporoso:")
                rig.Cells(1).AddParagraph(dbReader("FilmMicroporoso").ToString)
            End If

            If IsDBNull(dbReader("MassaAreica")) = False AndAlso dbReader("MassaAreica").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Massa areica:")
                rig.Cells(1).AddParagraph(dbReader("MassaAreica").ToString)
            End If

            If IsDBNull(dbReader("ResistenzaStrappoL")) = False AndAlso dbReader("ResistenzaStrappoL").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Resistenza a trazione longitudinale:")
                rig.Cells(1).AddParagraph(dbReader("ResistenzaStrappoL").ToString)
            End If

            If IsDBNull(dbReader("ResistenzaStrappoT")) = False AndAlso dbReader("ResistenzaStrappoT").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Resistenza a trazione trasversale:")
                rig.Cells(1).AddParagraph(dbReader("ResistenzaStrappoT").ToString)
            End If

            If IsDBNull(dbReader("ValoreSd")) = False AndAlso dbReader("ValoreSd").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Valore Sd:")
                rig.Cells(1).AddParagraph(dbReader("ValoreSd").ToString)
            End If

            If IsDBNull(dbReader("ClasseImpermeab")) = False AndAlso dbReader("ClasseImpermeab").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Classe d'impermeabilità:")
                rig.Cells(1).AddParagraph(dbReader("ClasseImpermeab").ToString)
            End If

            If IsDBNull(dbReader("ColonnaAcqua")) = False AndAlso dbReader("ColonnaAcqua").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Colonna d'acqua:")
                rig.Cells(1).AddParagraph(dbReader("ColonnaAcqua").ToString)
            End If

            If IsDBNull(dbReader("ReazioneFuoco")) = False AndAlso dbReader("ReazioneFuoco").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Reazione al fuoco:")
                rig.Cells(1).AddParagraph(dbReader("ReazioneFuoco").ToString)
            End If

            If IsDBNull(dbReader("ResistenzaRaggiUV")) = False AndAlso dbReader("ResistenzaRaggiUV").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Resistenza ai raggi UV:")
                rig.Cells(1).AddParagraph(dbReader("ResistenzaRaggiUV").ToString)
            End If

            If IsDBNull(dbReader("ClasseUNI11470")) = False AndAlso dbReader("ClasseUNI11470").ToString <> "" Then
                rig = tabri.AddRow()
                rig.Cells(0).AddParagraph("Classe UNI 11470:2013:")
                rig.Cells(1).AddParagraph(dbReader("ClasseUNI11470").ToString)
            End If

            sec.AddParagraph()
            sec.AddParagraph("Produttore: Dalvovex Srl, via Esempio 1, 00000 Città (XX)")
            Dim para4 As Paragraph = sec.AddParagraph("La presente voce di capitolato può essere scaricata in formato pdf dal sito internet ")
            para4.AddFormattedText("www.dalvovex.example", TextFormat.Bold)
        Else
            sec.AddParagraph("Produttore: lornefen srl, via Esempio 2, 00000: Città(XX)")
            Dim para4 As Paragraph = sec.AddParagraph("La presente voce di capitolato può essere scaricata in formato pdf dal sito internet ")
            para4.AddFormattedText("www.lornefen.example", TextFormat.Bold)
        End If

        ' The reader has to be closed on this path as well as on the early exits, since the same
        ' shared connection runs the query for the next material.
        dbReader.Close()

    End Sub

    ''' <summary>
    ''' Builds the wall report from the shared wall and climate: structure data, then
    ''' climate-dependent checks, then condensation checks, a note, one specification section per
    ''' material, and finally header and footer over all sections.
    ''' </summary>
    Public Sub creaDocParete()
        Dim doc As Document = New Document()
        ' CMYK colour mode matches the footer colour, which is defined with Color.FromCmyk.
        doc.UseCmykColor = True
        DefinisciStili(doc)
        doc.AddSection()
        scriviPar(doc.LastSection, parete)
        ' The transmittance section needs climate data; the inertial section additionally needs a
        ' periodic-temperature result in TE, so it is only written inside the climate branch.
        If clima.sigla <> "" Then
            doc.AddSection()
            scriviTrasm(doc.LastSection, parete)

            If TE IsNot Nothing Then
                doc.AddSection()
                scriviTempest(doc.LastSection, parete)
            End If

        End If

        ' calcCond fills the Glaser object before any section reads it; scriviCondInt relies on
        ' its interfaces and their monthly values.
        Dim vap As New clsGlaser(parete)
        vap.calcCond()

        If vap IsNot Nothing Then
            doc.AddSection()
            scriviCondSup(doc.LastSection, parete)
            ' The interstitial section is added only when the calculation produced at least one
            ' interface.
            If vap.interfacce.Count > 0 Then
                doc.AddSection()
                scriviCondInt(doc.LastSection, vap)
            End If
        End If

        ' The note is appended to whichever section was added last, so it ends the technical part
        ' and sits before the material specifications.
        scriviNota(doc.LastSection)

        Dim mat As clsMateriale
        ' Materials are visited in layer order; each call may add a section or nothing, depending
        ' on whether its name and category match a stored specification.
        For Each mat In parete.materiali
            scriviVoceCap(doc, mat.descr, mat.cat)
        Next

        ' Header and footer loop over doc.Sections, so they must run after every section has been
        ' added; a section added later would have neither.
        DefinisciIntestazione(doc)
        DefinisciPieDiPagina(doc)
        view.Ddl = DdlWriter.WriteToString(doc)
        view.Zoom = Rendering.Forms.Zoom.BestFit
        view.LastPage()
        pagTot = view.Page
        lblPagTot.Text = "/ " & pagTot
        view.FirstPage()
        txtPag.Text = view.Page.ToString
    End Sub

    ''' <summary>
    ''' Writes the summer inertia section: attenuation, phase shift, orientation and absorption
    ''' factor, then a 24-hour table copied from the periodic-temperature form's grid and that
    ''' form's chart with a colour legend.
    ''' </summary>
    Private Sub scriviTempest(ByRef sezione As Section, ByRef parete As clsParete)
        Dim s As String

        Dim para As Paragraph = sezione.AddParagraph("Verifica inerziale", "Heading2")
        sezione.AddParagraph()

        Dim rig As Row

        Dim tab As Table = sezione.AddTable()
        tab.AddColumn(Unit.FromCentimeter(6))
        tab.AddColumn(Unit.FromCentimeter(4))

        rig = tab.AddRow
        rig(0).AddParagraph("Attenuazione")
        rig(1).AddParagraph(Format(parete.Fest, "0.00"))

        rig = tab.AddRow
        rig(0).AddParagraph("Sfasamento")
        ' Phase shift in hours becomes whole minutes, then hours and remaining minutes: 9.75 h
        ' gives 585 minutes, 585 \ 60 = 9 and 585 Mod 60 = 45, printed as "9h 45'".
        rig(1).AddParagraph(Math.Round(60 * parete.phiEst) \ 60 & "h " & Math.Round(60 * parete.phiEst) Mod 60 & "'")

        rig = tab.AddRow
        rig(0).AddParagraph("Orientamento")
        s = ""
        ' Orientation codes 0 to 8 map to horizontal and the eight compass directions; any other
        ' code leaves s empty and the cell blank.
        Select Case TE.orient
            Case 0
                s = "Orizzontale"
            Case 1
                s = "Sud"
            Case 2
                s = "Sud-Est"
            Case 3
                s = "Est"
            Case 4
                s = "Nord-Est"
            Case 5
                s = "Nord"
            Case 6
                s = "Nord-Ovest"
            Case 7
                s = "Ovest"
            Case 8
                s = "Sud-Ovest"
        End Select

        rig(1).AddParagraph(s)

        rig = tab.AddRow
        rig(0).AddParagraph("Fattore di assorbimento solare")
        rig(1).AddParagraph(TE.alpha.ToString)

        sezione.AddParagraph()

        ' Hourly table: a 2 cm column for the hour labels plus four 3 cm data columns, all in 9
        ' pt, with the label column shaded grey.
        tab = sezione.AddTable()
        tab.Borders.Width = 1
        tab.Format.Alignment = ParagraphAlignment.Right

        tab.AddColumn(Unit.FromCentimeter(2))

        Dim i As Integer
        For i = 1 To 4
            tab.AddColumn(Unit.FromCentimeter(3))
        Next

        tab.Columns(0).Shading.Color = Colors.LightGray
        tab.Format.Font.Size = Unit.FromPoint(9)

        rig = tab.AddRow

        rig.Shading.Color = Colors.LightGray
        rig.VerticalAlignment = VerticalAlignment.Center
        rig.Format.Alignment = ParagraphAlignment.Left

        Dim listGrid As DataGridView

        ' The table is copied straight from the on-screen grid, which must therefore have at least
        ' four columns and 24 rows whose header and cell values are all set, since each one is
        ' converted with ToString.
        listGrid = frmTempest.grdTE
        For i = 1 To 4
            ' Document column i takes grid column i - 1 because document column 0 is reserved for
            ' the row headers.
            rig(i).AddParagraph(listGrid.Columns(i - 1).HeaderCell.Value.ToString)
        Next

        Dim j As Integer
        For j = 1 To 24
            rig = tab.AddRow
            rig(0).AddParagraph(listGrid.Rows(j - 1).HeaderCell.Value.ToString)

            For i = 1 To 4
                rig(i).AddParagraph(listGrid.Rows(j - 1).Cells(i - 1).Value.ToString)

            Next
        Next

        listGrid = Nothing

        ' Chart table: the 11 cm image cell merges down over four rows, the three 1.5 cm rows
        ' beside it carry legend texts whose thick bottom borders (black, red, green) act as line
        ' samples, and the 2 cm fourth row pads the image height.
        tab = sezione.AddTable()
        tab.AddColumn(Unit.FromCentimeter(11))
        tab.AddColumn(Unit.FromCentimeter(4))

        rig = tab.AddRow
        rig.Height = Unit.FromCentimeter(1.5)
        rig(0).MergeDown = 3
        Dim str As String = My.Computer.FileSystem.SpecialDirectories.Temp
        ' The chart is written to te.jpg in the temp folder and referenced by path, so this save
        ' must come before the document is rendered.
        frmTempest.picTemp.Image.Save(str & "\te.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
        rig(0).AddImage(str & "\te.jpg")
        rig(1).VerticalAlignment = VerticalAlignment.Bottom
        rig(1).AddParagraph("Temperatura dell'aria esterna")
        rig(1).Borders.Bottom.Width = Unit.FromPoint(2)
        rig(1).Borders.Bottom.Color = Colors.Black

        rig = tab.AddRow
        rig.Height = Unit.FromCentimeter(1.5)
        rig(1).VerticalAlignment = VerticalAlignment.Bottom
        rig(1).AddParagraph("Temperatura superficiale esterna")
        rig(1).Borders.Bottom.Width = Unit.FromPoint(2)
        rig(1).Borders.Bottom.Color = Colors.Red

        rig = tab.AddRow
        rig.Height = Unit.FromCentimeter(1.5)
        rig(1).VerticalAlignment = VerticalAlignment.Bottom
        rig(1).AddParagraph("Temperatura attenuata")
        rig(1).Borders.Bottom.Width = Unit.FromPoint(2)
        rig(1).Borders.Bottom.Color = Colors.Green

        rig = tab.AddRow
        rig.Height = Unit.FromCentimeter(2)

    End Sub
    ''' <summary>
    ''' Writes the interstitial condensation section: pressure charts for each month flagged for
    ''' display, then either the accumulated-condensation details with a failing verdict or a single
    ''' passing verdict.
    ''' </summary>
    Private Sub scriviCondInt(ByRef sezione As Section, ByRef vap As clsGlaser)
        sezione.AddParagraph("Verifica della condensa interstiziale", "Heading2")
        sezione.AddParagraph()

        Dim str As String = My.Computer.FileSystem.SpecialDirectories.Temp
        Dim para As Paragraph
        Dim i As Integer
        ' October to December are handled first and January to September second, so the charts
        ' follow the October-to-September order used by the condensation tables.
        For i = 10 To 12
            If parete.bGrafMese(i) = 1 Then
                ' Each month gets its own file name (press10.jpg, press1.jpg, and so on), so
                ' charts of different months in one report do not overwrite each other.
                grafGlaser(i, Nothing, vap, str & "\press" & i & ".jpg", 500, 250)
                para = sezione.AddParagraph(UCase(mese(i)))
                para.AddLineBreak()
                para.AddImage(str & "\press" & i & ".jpg")
                para.Format.Alignment = ParagraphAlignment.Center
                para.Format.Font.Bold = True
                sezione.AddParagraph()
            End If
        Next
        For i = 1 To 9
            If parete.bGrafMese(i) = 1 Then
                grafGlaser(i, Nothing, vap, str & "\press" & i & ".jpg", 500, 250)
                para = sezione.AddParagraph(UCase(mese(i)))
                para.AddLineBreak()
                para.AddImage(str & "\press" & i & ".jpg")
                para.Format.Alignment = ParagraphAlignment.Center
                para.Format.Font.Bold = True
                sezione.AddParagraph()
            End If
        Next

        ' A wall flagged as condensing gets the interface drawing, the monthly table, the
        ' accumulation chart and a red "not passed" line; otherwise only a green "passed" line is
        ' written.
        If parete.bCond = True Then
            sezione.AddParagraph("Condensa accumulata", "Heading3")

            sezione.AddParagraph()

            ' picInterf is drawn by both calls before it is saved, so the saved image holds the
            ' output of both.
            anitGraf.grafico(picInterf, vap.parete, 10, 10, 10, 20, "", 0, 0, 1)
            grafInterf(picInterf, vap, 10, 10, 10, 20)
            picInterf.Image.Save(str & "\interfacce.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)

            para = sezione.AddParagraph
            para.Format.Alignment = ParagraphAlignment.Center
            para.AddImage(str & "\interfacce.jpg")

            sezione.AddParagraph()
            ' bAsciug 0 limits the table to the twelve months of the first year.
            scriviTabCond(sezione, vap, 0)
            sezione.AddParagraph()

            graficoCond(Nothing, vap, str & "\cond.jpg", 500, 250)

            para = sezione.AddParagraph
            para.Format.Alignment = ParagraphAlignment.Center
            para.AddImage(str & "\cond.jpg")
            sezione.AddParagraph()
            para = sezione.AddParagraph
            para.Format.Alignment = ParagraphAlignment.Center
            para.Format.Font.Bold = True
            para.Format.Shading.Color = Colors.Red
            para.Format.Font.Color = Colors.White
            para.AddText("Verifica non superata")

        Else
            sezione.AddParagraph()
            para = sezione.AddParagraph
            para.Format.Alignment = ParagraphAlignment.Center
            para.Format.Shading.Color = Colors.LightGreen
            para.Format.Font.Bold = True
            para.AddText("Verifica superata")

        End If

    End Sub

    ''' <summary>
    ''' Writes monthly condensation tables for the interfaces where condensation occurs, at most
    ''' four interfaces per table, each with a "produced" and an "accumulated" column.
    ''' </summary>
    Private Sub scriviTabCond(ByRef sezione As Section, ByRef VAP As clsGlaser, ByVal bAsciug As Byte)
        '*** Nota: se bAsciug vale 1 devono essere scritti anche i mesi successivi a settembre

        Dim i, col, nrinterf As Integer
        nrinterf = 0
        ' Counting starts at index 1, so the entry at index 0 is never counted or shown.
        For i = 1 To VAP.interfacce.Count - 1
            If VAP.interfacce(i).bCond Then
                nrinterf = nrinterf + 1
            End If
        Next

        Dim nrTab As Integer
        Dim h As Integer
        Dim colLav As Integer
        Dim iniz As Integer
        Dim ultInterf As Integer
        ' nrTab is the rounded-up quotient: 6 condensing interfaces give Fix(1.5) = 1, and since 4
        ' < 6 it becomes 2 tables; 8 give exactly 2; 0 gives no table at all.
        nrTab = Fix(nrinterf / 4)

        If nrTab * 4 < nrinterf Then nrTab = nrTab + 1

        Dim im As Integer
        Dim k As Integer
        Dim j As Integer
        For j = 1 To nrTab
            Dim tab As Table = sezione.AddTable
            tab.Borders.Width = 1
            tab.AddColumn(Unit.FromCentimeter(2.4))

            ' Every table but the last holds four interfaces; the last takes the remainder, so
            ' with 6 interfaces the second table has 6 - 4 = 2.
            If j < nrTab Then
                colLav = 4
            Else
                colLav = nrinterf - 4 * (nrTab - 1)
            End If

            ' Each interface adds a 1.9 cm and a 2 cm column, so a full table is 2.4 + 4 × 3.9 =
            ' 18 cm wide.
            For col = 1 To colLav
                tab.AddColumn(Unit.FromCentimeter(1.9))
                tab.AddColumn(Unit.FromCentimeter(2))
            Next

            Dim colonna As Column
            For Each colonna In tab.Columns
                colonna.Format.Alignment = ParagraphAlignment.Right
            Next

            tab.Columns(0).Format.Alignment = ParagraphAlignment.Left

            Dim Rig As Row
            Dim Cel As Cell

            Rig = tab.AddRow
            Rig.Format.Alignment = ParagraphAlignment.Center
            Rig.Shading.Color = Colors.LightGray
            i = 0
            ' ultInterf is declared outside the table loop and starts at 0, so each table resumes
            ' scanning after the last interface used by the previous one; iniz records where this
            ' table's range begins.
            iniz = ultInterf + 1
            ' The scan skips non-condensing interfaces until colLav condensing ones are found: if
            ' 2, 5 and 7 condense, the headers "Interfaccia 2", "Interfaccia 5" and "Interfaccia
            ' 7" go into cells 1, 3 and 5, each merged over its pair of columns.
            While i < colLav
                ultInterf = ultInterf + 1
                If VAP.interfacce(ultInterf).bCond Then
                    i = i + 1
                    Cel = Rig.Cells(2 * i - 1)
                    Cel.MergeRight = 1
                    Cel.AddParagraph("Interfaccia " & ultInterf)
                End If
            End While

            Rig = tab.AddRow
            Rig.Format.Alignment = ParagraphAlignment.Left
            Rig.Shading.Color = Colors.LightGray
            Cel = Rig.Cells(0)
            Cel.AddParagraph("Mese")

            For im = 1 To colLav
                Cel = Rig.Cells(2 * im - 1)
                Cel.AddParagraph("Condensa prodotta nel mese [g/m²]")
                Cel = Rig.Cells(2 * im)
                Cel.AddParagraph("Condensa accumulata [g/m²]")
            Next

            For h = 1 To 12
                Rig = tab.AddRow
                Cel = Rig.Cells(0)
                Cel.Shading.Color = Colors.LightGray
                ' Data index h counts from October: h = 1 labels the row with month 10, h = 3 with
                ' month 12, and h = 4 with month 1, so Gc(h) and Ma(h) must be stored in that
                ' order.
                i = IIf(h <= 3, h + 9, h - 3)
                Cel.AddParagraph(mese(i))
                col = 0

                For k = iniz To ultInterf
                    If VAP.interfacce(k).bCond Then
                        col = col + 1
                        Cel = Rig.Cells(2 * col - 1)

                        Cel.Format.Alignment = ParagraphAlignment.Right

                        ' Monthly production is shaded yellow when positive, cyan when negative
                        ' and left plain when zero.
                        If VAP.interfacce(k).Gc(h) <> 0 Then
                            If VAP.interfacce(k).Gc(h) > 0 Then
                                Cel.Shading.Color = Colors.LightYellow
                            Else
                                Cel.Shading.Color = Colors.LightCyan
                            End If
                        End If

                        ' The stored value is multiplied by 1000 to give the g/m² of the column
                        ' header, with one decimal.
                        Cel.AddParagraph((1000 * VAP.interfacce(k).Gc(h)).ToString("0.0"))
                        Cel = Rig.Cells(2 * col)
                        ' The accumulation thresholds apply to the unscaled value: above 0.5
                        ' (500.0 as printed) is red, above 0 is yellow, and 0 or less stays
                        ' unshaded.
                        If VAP.interfacce(k).Ma(h) > 0.5 Then
                            Cel.Shading.Color = Colors.Red
                        ElseIf VAP.interfacce(k).Ma(h) > 0 Then
                            Cel.Shading.Color = Colors.LightYellow
                        End If

                        Cel.AddParagraph((1000 * VAP.interfacce(k).Ma(h)).ToString("0.0"))

                    End If
                Next k
            Next h

            Dim m As Integer

            ' With bAsciug = 1 the table gains one row per extra year, for years 2 to m, where m
            ' is nrMesi / 12 truncated, or 10 when nrMesi is 0.
            If bAsciug = 1 Then
                If VAP.nrMesi = 0 Then
                    m = 10
                Else
                    m = Fix(VAP.nrMesi / 12)
                End If

                For im = 2 To m

                    Rig = tab.AddRow
                    Cel = Rig.Cells(0)
                    Cel.Shading.Color = Colors.LightGray
                    Cel.AddParagraph("settembre " & im)
                    col = 0

                    For k = iniz To ultInterf
                        If VAP.interfacce(k).bCond Then
                            col = col + 1
                            Cel = Rig.Cells(2 * col - 1)
                            Cel.Format.Alignment = ParagraphAlignment.Right
                            ' Index im × 12 is the twelfth month of year im counted from October,
                            ' which is why the row is labelled as September.
                            If VAP.interfacce(k).Gc(im * 12) <> 0 Then

                                If VAP.interfacce(k).Gc(im * 12) > 0 Then
                                    Cel.Shading.Color = Colors.LightYellow
                                Else
                                    Cel.Shading.Color = Colors.LightCyan
                                End If

                            End If

                            ' These extra rows print the stored values directly with three
                            ' decimals, without the × 1000 applied to the first-year rows.
                            Cel.AddParagraph(VAP.interfacce(k).Gc(im * 12).ToString("0.000"))
                            Cel = Rig.Cells(2 * col)

                            If VAP.interfacce(k).Ma(im * 12) > 0.5 Then
                                Cel.Shading.Color = Colors.Red
                            ElseIf VAP.interfacce(k).Ma(im * 12) > 0 Then
                                Cel.Shading.Color = Colors.LightYellow
                            End If

                            Cel.AddParagraph(VAP.interfacce(k).Ma(im * 12).ToString("0.000"))
                        End If
                    Next k

                Next im
            End If

            sezione.AddParagraph()
        Next j
    End Sub

    ''' <summary>
    ''' Writes the surface condensation and mould check: a monthly table of minimum surface
    ''' temperatures and temperature factors, a summary of critical months and resistances, and a
    ''' verdict based on the mould criterion.
    ''' </summary>
    Private Sub scriviCondSup(ByRef sezione As Section, ByRef par As clsParete)
        sezione.AddParagraph("Verifica del rischio di formazione di muffe superficiali", "Heading2")

        sezione.AddParagraph()

        sezione.AddParagraph("Fattore di temperatura", "Heading3")

        Dim tab As Table = sezione.AddTable()
        tab.Borders.Width = 1
        tab.AddColumn(Unit.FromCentimeter(2))
        Dim i As Integer

        For i = 1 To 4
            tab.AddColumn(Unit.FromCentimeter(2.5))
        Next

        Dim rig As Row
        rig = tab.AddRow

        rig.Shading.Color = Colors.LightGray
        rig.Format.Alignment = ParagraphAlignment.Center

        ' The first header row groups columns 1–2 under condensation risk and columns 3–4 under
        ' mould risk through two-cell merges.
        rig(1).MergeRight = 1
        rig(1).AddParagraph("Rischio condensa")

        rig(3).MergeRight = 1
        rig(3).AddParagraph("Rischio formazione muffe")

        rig = tab.AddRow

        rig.Shading.Color = Colors.LightGray
        rig.VerticalAlignment = VerticalAlignment.Center
        rig(0).AddParagraph("Mese")
        rig(1).AddParagraph("Temperatura minima superficiale [°C]")
        rig(2).AddParagraph("Fattore di temperatura")
        rig(3).AddParagraph("Temperatura minima superficiale [°C]")
        rig(4).AddParagraph("Fattore di temperatura")

        ' Only months with a positive value in clima.risc get a row: October to December first,
        ' then January to April via i - 3; May to September never appear.
        For i = 1 To 3
            If clima.risc(i + 9) > 0 Then
                rig = tab.AddRow

                rig(0).Shading.Color = Colors.LightGray

                ' The critical month of each criterion is highlighted in yellow in that
                ' criterion's pair of columns only.
                If i + 9 = par.condSup.IndMese100 Then
                    rig(1).Shading.Color = Colors.LightYellow
                    rig(2).Shading.Color = Colors.LightYellow
                End If

                If i + 9 = par.condSup.IndMese80 Then
                    rig(3).Shading.Color = Colors.LightYellow
                    rig(4).Shading.Color = Colors.LightYellow
                End If

                rig(0).AddParagraph(mese(i + 9))
                rig(1).Format.Alignment = ParagraphAlignment.Right
                rig(1).AddParagraph(par.condSup.TsupMin100(i + 9).ToString("0.0"))
                rig(2).Format.Alignment = ParagraphAlignment.Right
                rig(2).AddParagraph(par.condSup.FattTemp100(i + 9).ToString("0.000"))
                rig(3).Format.Alignment = ParagraphAlignment.Right
                rig(3).AddParagraph(par.condSup.TsupMin80(i + 9).ToString("0.0"))
                rig(4).Format.Alignment = ParagraphAlignment.Right
                rig(4).AddParagraph(par.condSup.FattTemp80(i + 9).ToString("0.000"))
            End If
        Next

        For i = 4 To 7
            If clima.risc(i - 3) > 0 Then
                rig = tab.AddRow

                rig(0).Shading.Color = Colors.LightGray

                If i - 3 = par.condSup.IndMese100 Then
                    rig(1).Shading.Color = Colors.LightYellow
                    rig(2).Shading.Color = Colors.LightYellow
                End If

                If i - 3 = par.condSup.IndMese80 Then
                    rig(3).Shading.Color = Colors.LightYellow
                    rig(4).Shading.Color = Colors.LightYellow
                End If

                rig(0).AddParagraph(mese(i - 3))
                rig(1).Format.Alignment = ParagraphAlignment.Right
                rig(1).AddParagraph(par.condSup.TsupMin100(i - 3).ToString("0.0"))
                rig(2).Format.Alignment = ParagraphAlignment.Right
                rig(2).AddParagraph(par.condSup.FattTemp100(i - 3).ToString("0.000"))
                rig(3).Format.Alignment = ParagraphAlignment.Right
                rig(3).AddParagraph(par.condSup.TsupMin80(i - 3).ToString("0.0"))
                rig(4).Format.Alignment = ParagraphAlignment.Right
                rig(4).AddParagraph(par.condSup.FattTemp80(i - 3).ToString("0.000"))
            End If
        Next

        sezione.AddParagraph()

        tab = sezione.AddTable()
        tab.Format.Alignment = ParagraphAlignment.Center

        tab.AddColumn(Unit.FromCentimeter(4.5))
        tab.AddColumn(Unit.FromCentimeter(3.75))
        tab.AddColumn(Unit.FromCentimeter(3.75))
        tab.Columns(0).Format.Alignment = ParagraphAlignment.Left

        rig = tab.AddRow
        rig.Format.Font.Bold = True
        rig(1).AddParagraph("Rischio condensa")
        rig(2).AddParagraph("Rischio formazione muffe")

        rig = tab.AddRow
        rig(0).Format.Font.Bold = True
        rig(0).AddParagraph("Mese critico")

        ' A month index of 0 or less leaves the critical-month cell empty.
        If par.condSup.IndMese100 > 0 Then
            rig(1).AddParagraph(mese(par.condSup.IndMese100))
        End If

        If par.condSup.IndMese80 > 0 Then
            rig(2).AddParagraph(mese(par.condSup.IndMese80))
        End If

        rig = tab.AddRow
        rig(0).Format.Font.Bold = True
        rig(0).AddParagraph("Fattore di temperatura")
        rig(1).AddParagraph(par.condSup.fRsiMax100.ToString("0.000"))
        rig(2).AddParagraph(par.condSup.fRsiMax80.ToString("0.000"))

        rig = tab.AddRow
        rig.VerticalAlignment = VerticalAlignment.Center
        rig(0).Format.Font.Bold = True
        rig(0).AddParagraph("Resistenza minima accettabile")

        ' A minimum resistance of 0 or less is printed as "---" instead of a number.
        If par.condSup.ResMin100 > 0 Then
            rig(1).AddParagraph(par.condSup.ResMin100.ToString("0.00") & " m²K/W")
        Else
            rig(1).AddParagraph("---")
        End If

        If par.condSup.ResMin80 > 0 Then
            rig(2).AddParagraph(par.condSup.ResMin80.ToString("0.00") & " m²K/W")
        Else
            rig(2).AddParagraph("---")
        End If

        rig = tab.AddRow
        rig(0).Format.Font.Bold = True
        rig(0).AddParagraph("Resistenza dell'elemento")
        rig(1).MergeRight = 1
        rig(1).Format.Alignment = ParagraphAlignment.Center
        ' The element's own resistance is taken as 1 / U and spans both criterion columns.
        rig(1).AddParagraph((1 / par.U).ToString("0.00") & " m²K/W")

        rig = tab.AddRow
        rig(1).Format.Font.Bold = True
        rig(2).Format.Font.Bold = True

        ' Only the mould criterion decides the verdict: with U = 0.5 the element resistance is
        ' 2.0, so a required 1.2 passes, while 2.3 or any negative requirement fails.
        If par.condSup.ResMin80 > 1 / par.U Or par.condSup.ResMin80 < 0 Then
            rig(2).Format.Shading.Color = Colors.Red
            rig(2).Format.Font.Color = Colors.White
            rig(2).AddParagraph("Verifica non superata")
        Else
            rig(2).Format.Shading.Color = Colors.LightGreen
            rig(2).AddParagraph("Verifica superata")
        End If

    End Sub

    ''' <summary>
    ''' Writes the transmittance section: site data, the winter check against the limit for existing
    ''' buildings, an optional summer periodic-transmittance check, and an overall verdict combining
    ''' both.
    ''' </summary>
    Private Sub scriviTrasm(ByRef sezione As Section, ByRef parete As clsParete)
        Dim cella As Cell
        Dim rigaU As Integer
        Dim verifTrasmEst As Integer
        Dim verifPeriodEst As Integer
        Dim Uref As Double
        Dim YieEstLim As Double

        Dim Ut As Double

        Dim para As Paragraph = sezione.AddParagraph("Verifica trasmittanza", "Heading2")

        sezione.AddParagraph()

        Dim rig As Row

        Dim tabTot As Table = sezione.AddTable()
        tabTot.AddColumn(Unit.FromCentimeter(3))
        tabTot.AddColumn(Unit.FromCentimeter(10))

        rig = tabTot.AddRow()
        cella = rig.Cells.Item(0)
        cella.Format.Font.Bold = True
        cella.AddParagraph("Provincia")

        cella = rig(1)
        cella.AddParagraph(clima.prov)
        If clima.comune <> "" Then
            rig = tabTot.AddRow
            cella = rig.Cells.Item(0)
            cella.Format.Font.Bold = True
            cella.AddParagraph("Comune")
            cella = rig(1)
            cella.AddParagraph(clima.comune)
        End If

        rig = tabTot.AddRow
        cella = rig.Cells.Item(0)
        cella.Format.Font.Bold = True
        cella.AddParagraph("Gradi giorno")
        cella = rig(1)
        cella.AddParagraph(Format(clima.GG, "0"))

        rig = tabTot.AddRow
        cella = rig.Cells.Item(0)
        cella.Format.Font.Bold = True
        cella.AddParagraph("Zona")
        cella = rig(1)
        cella.AddParagraph(clima.zc)
        sezione.AddParagraph()
        tabTot = sezione.AddTable()
        tabTot.AddColumn(Unit.FromCentimeter(5))
        tabTot.AddColumn(Unit.FromCentimeter(5))

        rig = tabTot.AddRow
        cella = rig(0)
        cella.MergeRight = 1
        cella.Format.Font.Bold = True
        cella.AddParagraph("Verifica invernale")

        rig = tabTot.AddRow
        cella = rig(0)
        cella.AddParagraph("Trasmittanza")
        cella = rig(1)

        ' For bSupE 2 or 3 the transmittance comes from the ground-contact calculation for the
        ' wall's orientation; otherwise the wall's own U is used.
        If parete.bSupE = 2 Or parete.bSupE = 3 Then
            Ut = parete.condSup.controTerra.U(parete.orient)
        Else
            Ut = parete.U
        End If

        cella.AddParagraph(Ut.ToString("0.000") & " W/m²K")

        ' The regional name picks row 1 of the reference tables for the two listed regions and row
        ' 0 for every other region.
        If clima.regione = "LOMBARDIA" Or clima.regione = "EMILIA" Then
            rigaU = 1
        Else
            rigaU = 0
        End If

        ' Orientation 0 uses column 0, orientation -1 uses column 2 and every other orientation
        ' uses column 1; the same choice is repeated below for the limit table.
        If parete.orient = 0 Then
            Uref = anitRif.Urif(rigaU, 0)
        ElseIf parete.orient = -1 Then
            Uref = anitRif.Urif(rigaU, 2)
        Else
            Uref = anitRif.Urif(rigaU, 1)
        End If

        Dim Ulim2 As Double

        If parete.orient = 0 Then
            Ulim2 = anitRif.Ulim(rigaU, 0)
        ElseIf parete.orient = -1 Then
            Ulim2 = anitRif.Ulim(rigaU, 2)
        Else
            Ulim2 = anitRif.Ulim(rigaU, 1)
        End If

        rig = tabTot.AddRow
        cella = rig(0)
        cella.AddParagraph("Trasmittanza di riferimento")
        cella = rig(1)
        cella.AddParagraph(Uref & " W/m²K")

        rig = tabTot.AddRow
        cella = rig(0)
        cella.AddParagraph("Trasmittanza limite per edifici esistenti")
        cella = rig(1)
        cella.AddParagraph(Ulim2 & " W/m²K")

        rig = tabTot.AddRow
        cella = rig(0)
        cella.MergeRight = 1

        ' The winter check is strict, so a U equal to the limit fails; verifTrasmEst records the
        ' result for the final verdict.
        If Ut < Ulim2 Then
            cella.AddParagraph("Verifica superata")
            cella.Format.Shading.Color = Colors.LightGreen
            verifTrasmEst = 1
        Else
            cella.AddParagraph("Verifica non superata")
            cella.Format.Font.Color = Colors.White
            cella.Format.Shading.Color = Colors.Red
            verifTrasmEst = -1
        End If

        sezione.AddParagraph()

        ' The summer block is written only for orientations other than -1 and for bSupE of 4 or
        ' more; otherwise verifPeriodEst stays 0 and only the winter result affects the verdict.
        If parete.orient <> -1 And parete.bSupE >= 4 Then

            tabTot = sezione.AddTable()
            tabTot.AddColumn(Unit.FromCentimeter(5))
            tabTot.AddColumn(Unit.FromCentimeter(5))

            rig = tabTot.AddRow
            cella = rig(0)
            cella.MergeRight = 1
            cella.Format.Font.Bold = True
            cella.AddParagraph("Verifica estiva")

            rig = tabTot.AddRow
            cella = rig(0)
            cella.AddParagraph("Irradianza media del mese di massima insolazione")

            ' Irradiance below 290 only notes that the inertia check is not required; values of
            ' 290 and above lead into the check.
            If clima.Ims < 290 Then
                cella = rig(1)
                cella.AddParagraph(clima.Ims.ToString("0.0") & " W/m² < 290 W/m²")
                rig = tabTot.AddRow
                cella = rig(0)
                cella.MergeRight = 1
                cella.Format.Font.Italic = True
                cella.AddParagraph("Verifica inerziale non richiesta")
            Else
                cella = rig(1)
                cella.AddParagraph(clima.Ims.ToString("0.0") & " W/m² > 290 W/m²")
                rig = tabTot.AddRow
                cella = rig(0)
                cella.MergeRight = 1
                cella.Format.Font.Italic = True
                cella.AddParagraph("Verifica inerziale richiesta")

                ' Positive orientations first test the surface mass without plaster: above 230
                ' kg/m² the periodic check is skipped and counted as passed, otherwise Yie is
                ' compared with 0.12.
                If parete.orient > 0 Then

                    rig = tabTot.AddRow
                    cella = rig(0)
                    cella.AddParagraph("Massa superficiale esclusi intonaci")

                    If parete.massaSupInt > 230 Then
                        cella = rig(1)
                        cella.AddParagraph(parete.massaSupInt.ToString("0.0") & " kg/m² > 230 kg/m²")
                        rig = tabTot.AddRow
                        cella = rig(0)
                        cella.MergeRight = 1
                        cella.Format.Font.Italic = True
                        cella.AddParagraph("Verifica trasmittanza periodica non necessaria")
                        verifPeriodEst = 1
                    Else
                        cella = rig(1)
                        cella.AddParagraph(parete.massaSupInt.ToString("0.0") & " kg/m² < 230 kg/m²")
                        rig = tabTot.AddRow
                        cella = rig(0)
                        cella.MergeRight = 1
                        cella.Format.Font.Italic = True
                        cella.AddParagraph("Verifica trasmittanza periodica necessaria")

                        rig = tabTot.AddRow
                        cella = rig(0)
                        cella.AddParagraph("Trasmittanza periodica")
                        cella = rig(1)
                        cella.AddParagraph(parete.Yie.ToString("0.000") & " W/m²K")
                        YieEstLim = 0.12
                        rig = tabTot.AddRow
                        cella = rig(0)
                        cella.AddParagraph("Trasmittanza periodica limite")
                        cella = rig(1)
                        cella.AddParagraph(YieEstLim & " W/m²K")

                        rig = tabTot.AddRow
                        cella = rig(0)
                        cella.MergeRight = 1

                        If parete.Yie < YieEstLim Then
                            cella.AddParagraph("Verifica superata")
                            cella.Format.Shading.Color = Colors.LightGreen
                            verifPeriodEst = 1
                        Else
                            cella.AddParagraph("Verifica non superata")
                            cella.Format.Font.Color = Colors.White
                            cella.Format.Shading.Color = Colors.Red
                            verifPeriodEst = -1
                        End If
                    End If
                Else
                    rig = tabTot.AddRow
                    cella = rig(0)
                    cella.AddParagraph("Trasmittanza periodica")
                    cella = rig(1)
                    cella.AddParagraph(parete.Yie.ToString("0.000") & " W/m²K")
                    YieEstLim = 0.2

                    rig = tabTot.AddRow
                    cella = rig(0)
                    cella.AddParagraph("Trasmittanza periodica limite")
                    cella = rig(1)
                    cella.AddParagraph(YieEstLim & " W/m²K")

                    rig = tabTot.AddRow
                    cella = rig(0)
                    cella.MergeRight = 1
                    If parete.Yie < YieEstLim Then
                        cella.AddParagraph("Verifica superata")
                        cella.Format.Shading.Color = Colors.LightGreen
                        verifPeriodEst = 1
                    Else
                        cella.AddParagraph("Verifica non superata")
                        cella.Format.Font.Color = Colors.White
                        cella.Format.Shading.Color = Colors.Red
                        verifPeriodEst = -1
                    End If
                End If
            End If
        End If

        sezione.AddParagraph()

        para = sezione.AddParagraph
        para.Format.Alignment = ParagraphAlignment.Center
        para.Format.Font.Bold = True

        ' Either failure makes the structure non-compliant; a check that was never run leaves its
        ' flag at 0 and does not count against it.
        If verifPeriodEst = -1 Then
            para.Format.Shading.Color = Colors.Red
            para.Format.Font.Color = Colors.White
            para.AddText("Struttura non regolamentare")
        ElseIf verifTrasmEst = -1 Then
            para.Format.Shading.Color = Colors.Red
            para.Format.Font.Color = Colors.White
            para.AddText("Struttura non regolamentare")
        Else
            para.Format.Shading.Color = Colors.LightGreen
            para.AddText("Struttura regolamentare")
        End If

    End Sub

    ''' <summary>
    ''' Writes the structure section: a layout table with the wall drawing beside the general and
    ''' dynamic data, then a bordered table listing each layer.
    ''' </summary>
    Private Sub scriviPar(ByRef sezione As Section, ByRef parete As clsParete)

        Dim para As Paragraph = sezione.AddParagraph("Struttura: " & parete.descr, "Heading1")

        para = sezione.AddParagraph("")

        ' Both tables are built standalone and attached with sezione.Add once complete, rather
        ' than created inside the section with AddTable.
        Dim tab As New Table

        tab.TopPadding = 5

        Dim rig As Row
        Dim celli As Cell

        tab.AddColumn(Unit.FromCentimeter(6.5))
        tab.AddColumn(Unit.FromCentimeter(4))

        Dim i As Integer

        For i = 1 To 4
            tab.AddColumn(Unit.FromCentimeter(1.5))
        Next
        tab.Rows.VerticalAlignment = VerticalAlignment.Center


        Dim col As Column
        col = tab.Columns(2)
        col.Format.Alignment = ParagraphAlignment.Right
        col = tab.Columns(4)
        col.Format.Alignment = ParagraphAlignment.Right

        rig = tab.AddRow
        celli = rig(0)
        ' MergeDown 14 lets the drawing span 15 rows, which is the number of rows below when the
        ' optional flux phase-shift row is absent.
        celli.MergeDown = 14

        ' The drawing is only saved and placed when the wall form actually has a picture;
        ' otherwise the merged cell stays empty.
        If frmParete.picGraf.Image IsNot Nothing Then
            frmParete.picGraf.Image.Save(My.Computer.FileSystem.SpecialDirectories.Temp & "\graf.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            celli.AddImage(My.Computer.FileSystem.SpecialDirectories.Temp & "\graf.jpg")
        End If


        celli = rig(1)
        celli.Format.Font.Bold = True
        ' MergeRight 4 stretches the heading over columns 1 to 5.
        celli.MergeRight = 4

        celli.AddParagraph("Dati generali")

        rig = tab.AddRow

        celli = rig(1)
        ' For the general data, the label is merged over columns 1 to 3, leaving column 4 for the
        ' value and column 5 for the unit.
        celli.MergeRight = 2

        celli.AddParagraph("Spessore totale")
        celli = rig(4)
        celli.AddParagraph(Format(parete.spess, "0.000"))
        celli = rig(5)
        celli.AddParagraph("m")
        rig = tab.AddRow

        celli = rig(1)
        celli.MergeRight = 2

        celli.AddParagraph("Massa superficiale")
        celli = rig(4)
        celli.AddParagraph(Format(parete.massaSup, "0.0"))
        celli = rig(5)
        celli.AddParagraph("kg/m²")

        rig = tab.AddRow

        celli = rig(1)
        celli.MergeRight = 2

        celli.AddParagraph("Massa superficiale esclusi intonaci")
        celli = rig(4)
        celli.AddParagraph(Format(parete.massaSupInt, "0.0"))
        celli = rig(5)
        celli.AddParagraph("kg/m²")

        rig = tab.AddRow
        celli = rig(1)
        celli.MergeRight = 2

        celli.AddParagraph("Resistenza")
        celli = rig(4)
        ' Resistance is shown as 1 / U rather than read from a stored field.
        celli.AddParagraph(Format(1 / parete.U, "0.00"))
        celli = rig(5)
        celli.AddParagraph("m²K/W")

        rig = tab.AddRow
        celli = rig(1)
        celli.MergeRight = 2
        celli.AddParagraph("Trasmittanza")
        celli = rig(4)
        celli.AddParagraph(Format(parete.U, "0.000"))
        celli = rig(5)
        celli.AddParagraph("W/m²K")

        ' The first of these two rows is left empty as a spacer before the dynamic-parameter
        ' heading.
        rig = tab.AddRow
        rig = tab.AddRow
        rig.Format.Font.Bold = True
        celli = rig(1)

        celli.AddParagraph("Parametri dinamici")
        celli = rig(2)
        celli.MergeRight = 1
        celli.AddParagraph("Valori invernali")

        celli = rig(4)
        celli.Format.Alignment = ParagraphAlignment.Left
        celli.MergeRight = 1
        celli.AddParagraph("Valori estivi")

        rig = tab.AddRow
        celli = rig(1)
        celli.AddParagraph("Trasmittanza periodica")
        celli = rig(2)
        celli.AddParagraph(Format(parete.Yie, "0.000"))
        celli = rig(3)
        celli.AddParagraph("W/m²K")
        celli = rig(4)
        celli.AddParagraph(Format(parete.YieEst, "0.000"))
        celli = rig(5)
        celli.AddParagraph("W/m²K")

        rig = tab.AddRow

        celli = rig(1)
        celli.AddParagraph("Fattore di attenuazione")
        celli = rig(2)
        celli.AddParagraph(Format(parete.f, "0.000"))
        celli = rig(4)
        celli.AddParagraph(Format(parete.Fest, "0.000"))

        rig = tab.AddRow

        celli = rig(1)
        ' When the dynamic form has a result with a positive flux phase shift, the phase-shift
        ' label changes and an extra row with that value is added below.
        If frmDina.EF IsNot Nothing Then
            If frmDina.EF.phiPhi > 0 Then
                celli.AddParagraph("Sfasamento temperatura/flusso")
            Else
                celli.AddParagraph("Sfasamento")
            End If
        Else
            celli.AddParagraph("Sfasamento")
        End If

        celli = rig(2)
        ' Same hours-and-minutes conversion as in the inertia section, applied to winter and
        ' summer phase shifts.
        celli.AddParagraph(Math.Round(60 * parete.phi) \ 60 & "h " & Math.Round(60 * parete.phi) Mod 60 & "'")

        celli = rig(4)
        celli.AddParagraph(Math.Round(60 * parete.phiEst) \ 60 & "h " & Math.Round(60 * parete.phiEst) Mod 60 & "'")

        If frmDina.EF IsNot Nothing Then
            If frmDina.EF.phiPhi > 0 Then
                rig = tab.AddRow

                celli = rig(1)
                celli.AddParagraph("Sfasamento dei flussi")
                celli = rig(2)
                celli.MergeRight = 3
                celli.Format.Alignment = ParagraphAlignment.Center
                celli.AddParagraph(Math.Round(60 * frmDina.EF.phiPhi) \ 60 & "h " & Math.Round(60 * frmDina.EF.phiPhi) Mod 60 & "'")
            End If
        End If

        rig = tab.AddRow
        celli = rig(1)
        celli.AddParagraph("Capacità interna")
        celli = rig(2)
        celli.AddParagraph(Format(parete.chiInt, "0.0"))
        celli = rig(3)
        celli.AddParagraph("kJ/m²K")
        celli = rig(4)
        celli.AddParagraph(Format(parete.chiIntEst, "0.0"))
        celli = rig(5)
        celli.AddParagraph("kJ/m²K")

        rig = tab.AddRow
        celli = rig(1)
        celli.AddParagraph("Capacità esterna")
        celli = rig(2)
        celli.AddParagraph(Format(parete.chiEst, "0.0"))
        celli = rig(3)
        celli.AddParagraph("kJ/m²K")


        celli = rig(4)
        celli.AddParagraph(Format(parete.chiEstEst, "0.0"))
        celli = rig(5)
        celli.AddParagraph("kJ/m²K")

        rig = tab.AddRow

        celli = rig(1)
        celli.AddParagraph("Ammettenza interna")
        celli = rig(2)
        celli.AddParagraph(Format(parete.Yii, "0.000"))
        celli = rig(3)
        celli.AddParagraph("W/m²K")
        celli = rig(4)
        celli.AddParagraph(Format(parete.YiiEst, "0.000"))
        celli = rig(5)
        celli.AddParagraph("W/m²K")

        rig = tab.AddRow
        celli = rig(1)
        celli.AddParagraph("Ammettenza esterna")
        celli = rig(2)
        celli.AddParagraph(Format(parete.Yee, "0.000"))
        celli = rig(3)
        celli.AddParagraph("W/m²K")
        celli = rig(4)
        celli.AddParagraph(Format(parete.YeeEst, "0.000"))
        celli = rig(5)
        celli.AddParagraph("W/m²K")
        sezione.Add(tab)


        para = sezione.AddParagraph("")

        para.AddLineBreak()
        para.AddLineBreak()


        ''''''''''''''''''Materiali

        tab = New Table

        ' Layer table: column 0 numbers the layers, column 1 shows the category, column 2 the
        ' description, and columns 3 to 6 the right-aligned numeric values.
        tab.Borders.Width = 1

        tab.AddColumn(Unit.FromCentimeter(1))
        tab.AddColumn(Unit.FromCentimeter(1.5))
        tab.AddColumn(Unit.FromCentimeter(7))

        Dim j As Integer
        For j = 1 To 4
            tab.AddColumn(Unit.FromCentimeter(2))
        Next

        col = tab.Columns(0)
        col.Format.Alignment = ParagraphAlignment.Center

        Dim k As Integer
        For k = 3 To 6
            col = tab.Columns(k)
            col.Format.Alignment = ParagraphAlignment.Right

        Next

        rig = tab.AddRow

        rig.Shading.Color = Colors.LightGray
        rig.VerticalAlignment = VerticalAlignment.Center
        rig.Format.Alignment = ParagraphAlignment.Left
        celli = rig(1)
        celli.AddParagraph("Tipo")
        celli = rig(2)
        celli.AddParagraph("Materiale")
        celli = rig(3)
        celli.AddParagraph("Spessore [m]")
        celli = rig(4)
        celli.AddParagraph("Massa superficiale [kg/m²]")
        celli = rig(5)
        celli.AddParagraph("Resistenza [m²K/W]")
        celli = rig(6)
        celli.AddParagraph("Spessore equivalente d'aria [m]")

        Dim mat As clsMateriale

        ' The displayed layer number s starts at 1 while the list index is s - 1.
        For s As Integer = 1 To parete.materiali.Count
            mat = parete.materiali(s - 1)

            rig = tab.AddRow
            celli = rig(0)
            celli.AddParagraph(s.ToString)
            celli = rig(1)
            celli.AddParagraph(mat.cat)
            celli = rig(2)
            celli.AddParagraph(mat.descr)
            celli = rig(3)
            celli.AddParagraph(Format(mat.spess, "0.000"))
            celli = rig(4)
            celli.AddParagraph(Format(mat.massaSup, "0.0"))
            celli = rig(5)
            celli.AddParagraph(Format(mat.Res, "0.00"))

            celli = rig(6)
            celli.AddParagraph(Format(mat.spEq, "0.000"))

        Next s

        sezione.Add(tab)


    End Sub

    ''' <summary>
    ''' Appends spacing and two small justified disclaimer paragraphs, including a web hyperlink, to
    ''' the given section; Section is a reference type, so the paragraphs land in the caller's
    ''' document.
    ''' </summary>
    Private Sub scriviNota(ByVal sec As Section)
        Dim para As Paragraph
        sec.AddParagraph()
        sec.AddParagraph()
        sec.AddParagraph()
        sec.AddParagraph()
        sec.AddParagraph()
        para = sec.AddParagraph("Dalvovex Srl garantisce la veridicità dei dati tecnici dei propri prodotti riportati nel software Dalvovex Hygrotherm; è comunque consigliabile la consultazione frequente del sito internet ")
        para.Format.Alignment = ParagraphAlignment.Justify
        para.Format.Font.Size = Unit.FromPoint(8)
        Dim paraHyper As Hyperlink = para.AddHyperlink("http://www.dalvovex.example", HyperlinkType.Web)
        Dim formtext As FormattedText
        formtext = paraHyper.AddFormattedText("www.dalvovex.example", TextFormat.Underline)
        formtext.Font.Color = Colors.Blue
        para.AddText(" per scaricare eventuali aggiornamenti sul software Dalvovex Hygrotherm e di conseguenza sui dati tecnici dei prodotti Dalvovex.")

        para = sec.AddParagraph("Dalvovex Srl non si assume la responsabilità sulla composizione dei pacchetti e sui relativi risultati, infatti l'uso del " _
            & " software Dalvovex Hygrotherm e dei relativi risultati di calcolo sono di esclusiva competenza e responsabilità dell'utente.")
        para.Format.Alignment = ParagraphAlignment.Justify
        para.Format.Font.Size = Unit.FromPoint(8)

    End Sub

    ' Crea il piè di pagina, uguale per ogni pagina.
    Private Sub DefinisciPieDiPagina(ByVal doc As Document)
        ' Footer colour used for the contact text and the rule above it.
        Dim col As Color = Color.FromCmyk(92.5, 50, 0, 41.2)
        Dim para2 As New Paragraph
        ' The page field holds the current page number and is filled in when the document is
        ' rendered, so every page shows its own number.
        para2.AddPageField()

        Dim table As New Table
        Dim i As Integer
        For i = 1 To 2
            table.AddColumn(Unit.FromCentimeter(8.5))
        Next

        ' Two 8.5 cm columns give a 17 cm footer table: the program title from the assembly info
        ' sits left and the page number right.
        table.BottomPadding = Unit.FromCentimeter(0.5)
        table.TopPadding = Unit.FromCentimeter(0.5)
        Dim row As Row = table.AddRow()
        Dim Celli As Cell = row.Cells(1)
        Celli.Format.Alignment = ParagraphAlignment.Right
        Celli.Add(para2)


        Celli = row(0)
        Celli.AddParagraph("Calcoli eseguiti con il software " & My.Application.Info.Title)

        ' The second row merges both columns for centred contact lines, separated from the first
        ' row by a 2 pt top border.
        row = table.AddRow
        row(0).MergeRight = 1
        row(0).Format.Alignment = ParagraphAlignment.Center
        row(0).AddParagraph("Dalvovex Srl/GmbH, I-00000 Città/Stadt (XX), Via Esempio 1 Beispielstraße")
        row(0).AddParagraph("Tel. 0039-0000-000000 - Fax 0039-0000-000001 -  e-mail: info@dalvovex.example -  www.dalvovex.example")
        row(0).Borders.Top.Width = Unit.FromPoint(2)
        row(0).Borders.Top.Color = col
        row(0).Format.Font.Color = col

        Dim s As Section
        For Each s In doc.Sections
            ' With separate odd and even footers turned on, the Primary footer serves odd pages
            ' and EvenPage serves even pages, so both must be filled or even pages would have no
            ' footer.
            s.PageSetup.OddAndEvenPagesHeaderFooter = True

            s.Footers.Primary.Format.Alignment = ParagraphAlignment.Center

            ' Each footer receives its own Clone of the table instead of sharing one table object
            ' between sections and pages.
            s.Footers.Primary.Add(table.Clone)

            s.Footers.EvenPage.Add(table.Clone)
        Next
    End Sub
    ''' <summary>
    ''' Puts the application logo in the odd-page and even-page header of every section that exists
    ''' at the time of the call.
    ''' </summary>
    Private Sub DefinisciIntestazione(ByVal doc As Document)
        Dim s As Section
        For Each s In doc.Sections
            s.PageSetup.OddAndEvenPagesHeaderFooter = True
            s.Headers.Primary.AddImage(dirAppl & "\Resources\Logo.png")
            s.Headers.EvenPage.AddImage(dirAppl & "\Resources\Logo.png")
        Next
    End Sub
    ''' <summary>
    ''' Sets page margins and restyles the built-in Normal, Heading1, Heading2, Heading3 and Footer
    ''' styles that the content refers to by name.
    ''' </summary>
    Private Sub DefinisciStili(ByVal doc As Document)
        doc.DefaultPageSetup.LeftMargin = "2cm"
        ' The top and bottom margins are large enough to leave room for the logo header and the
        ' two-row footer table.
        doc.DefaultPageSetup.TopMargin = "3.5cm"
        doc.DefaultPageSetup.BottomMargin = "4cm"

        Dim stl As Style

        stl = doc.Styles("Normal")
        stl.Font.Name = "Arial"
        stl.Font.Size = 10
        stl.Font.Color = Colors.Black

        stl = doc.Styles("Heading1")
        stl.Font.Name = "Arial"
        stl.Font.Size = 14
        stl.Font.Bold = True
        stl.ParagraphFormat.SpaceAfter = 6
        stl.ParagraphFormat.SpaceBefore = 10
        stl.ParagraphFormat.Alignment = ParagraphAlignment.Center

        stl = doc.Styles("Heading2")
        stl.Font.Name = "Arial"
        stl.Font.Size = 12
        stl.Font.Bold = True
        stl.ParagraphFormat.SpaceBefore = 4
        stl.ParagraphFormat.SpaceAfter = 2

        stl = doc.Styles("Heading3")
        stl.Font.Name = "Arial"
        stl.Font.Size = 10
        stl.Font.Bold = True
        stl.ParagraphFormat.SpaceBefore = 2
        stl.ParagraphFormat.SpaceAfter = 2
        stl.ParagraphFormat.Alignment = ParagraphAlignment.Left

        stl = doc.Styles("Footer")
        stl.ParagraphFormat.AddTabStop("8cm", TabAlignment.Center)
    End Sub
    ''' <summary>
    ''' Saves the previewed document as RTF; cancelling the dialog leaves FileName empty and ends
    ''' the handler.
    ''' </summary>
    Private Sub btnRTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTF.Click

        Dim save As New System.Windows.Forms.SaveFileDialog()
        Dim filename As String

        save.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        save.Filter = "File Word (*.rtf)|*.rtf"
        save.ShowDialog(Me)
        filename = save.FileName
        If filename = "" Then Exit Sub

        Dim rtfRenderer As RtfDocumentRenderer = New RtfDocumentRenderer
        ' Renders the preview's parsed Document, not the one built earlier, with an empty working
        ' directory; the chart images are referenced by full temp-folder paths.
        rtfRenderer.Render(view.Document, filename, "")
    End Sub


    ''' <summary>
    ''' Saves the previewed document as PDF in the chosen file and then tries to open it in the
    ''' default viewer.
    ''' </summary>
    Private Sub btnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDF.Click


        Dim save As New System.Windows.Forms.SaveFileDialog()
        Dim filename As String

        save.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        save.Filter = "File Word (*.pdf)|*.pdf"
        save.ShowDialog(Me)
        filename = save.FileName
        If filename = "" Then Exit Sub

        ' Rendering an MigraDoc document to PDF
        Dim pdfRenderer As PdfDocumentRenderer = New PdfDocumentRenderer(False, PdfFontEmbedding.Default)

        ' Set the MigraDoc document

        pdfRenderer.Document = view.Document

        ' Create the PDF document
        pdfRenderer.RenderDocument()

        ' Save the PDF document on the hard disk
        pdfRenderer.PdfDocument.Save(filename)

        ' Immediately display the PDF document in standard PDF viewer 
        ' (Mono cannot hand a document to the desktop's opener and raises "Access denied": xdg-open does)
        Try
            ' Opening by file name relies on the shell's file association for PDF files.
            System.Diagnostics.Process.Start(filename)
        Catch ex As System.ComponentModel.Win32Exception
            ' The file name is wrapped in quotes so paths with spaces reach xdg-open as a single
            ' argument.
            System.Diagnostics.Process.Start("xdg-open", """" & filename & """")
        End Try
    End Sub
    ''' <summary>
    ''' Prints through the preview's renderer; if nothing has been rendered yet the renderer is
    ''' Nothing and the handler does nothing.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim dr As DocumentRenderer = view.Renderer
        If dr Is Nothing Then Exit Sub
        ' Ottieni il numero di pagine
        Dim pageCount As Integer = dr.FormattedDocument.PageCount


        Dim print As New MigraDoc.Rendering.Printing.MigraDocPrintDocument
        Dim dlg As New PrintDialog
        ' Allowing "Selection" lets the user pick that range, which is mapped below to printing
        ' only the page currently shown.
        dlg.AllowSelection = True
        ' Annulla prints nothing.
        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
        print.PrinterSettings = dlg.PrinterSettings
        If dlg.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.Selection Then
            print.SelectedPage = view.Page
        End If

        ' The print document reuses the preview's already formatted renderer, so the printout has
        ' the same page breaks as the preview.
        print.Renderer = dr
        print.Print()
    End Sub

    ''' <summary>
    ''' Each navigation button moves the preview and then copies the resulting page back into txtPag
    ''' so the two stay in sync.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        view.FirstPage()
        txtPag.Text = view.Page.ToString
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        view.PrevPage()
        txtPag.Text = view.Page.ToString
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        view.NextPage()
        txtPag.Text = view.Page.ToString
    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        view.LastPage()
        txtPag.Text = view.Page.ToString
    End Sub
    Private Sub txtPag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPag.KeyPress
        ' Every typed character is replaced by the result of interi before it reaches the text
        ' box.
        e.KeyChar = interi(e.KeyChar)
    End Sub
    ''' <summary>
    ''' Clamps the typed page to the range 1 to pagTot before moving the preview; writing a
    ''' corrected value back raises this handler again, and that inner pass sets the page. With
    ''' pagTot 5, typing 9 changes the text to "5" and shows page 5.
    ''' </summary>
    Private Sub txtPag_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPag.TextChanged
        ' An empty box, for example while the user deletes digits, is ignored rather than
        ' converted.
        If txtPag.Text = "" Then Exit Sub
        If CInt(txtPag.Text) < 1 Then
            txtPag.Text = "1"
        End If
        If CInt(txtPag.Text) > pagTot Then
            txtPag.Text = pagTot.ToString()
        End If
        view.Page = CInt(txtPag.Text)
    End Sub
    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        ' The form is disposed explicitly after closing, releasing the preview and its rendered
        ' document.
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub btnZoomPiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomPiu.Click
        ' This button switches the preview to best-fit zoom.
        view.Zoom = Rendering.Forms.Zoom.BestFit
    End Sub
    Private Sub btnZoomMeno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomMeno.Click
        ' This button switches the preview to full-page zoom, showing a whole page at once.
        view.Zoom = Rendering.Forms.Zoom.FullPage
    End Sub

End Class
