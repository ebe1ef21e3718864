' Shows the Glaser vapour-pressure check for the wall held in parete. Whenever the form is
' activated or its visibility changes, it builds a new clsGlaser, runs calcCond, draws a layer
' legend bitmap, rebuilds the pressure grid and calls the chart routines. The grid has two rows
' per month, starting with October: saturation pressure and actual pressure, one column per
' interface. The second row is coloured by the sign of Gc. The month chart is chosen from the grid
' or the combo box, while the radio buttons and month check boxes keep parete.bSelGrafMese and
' parete.bGrafMese in step with the screen.
Imports it.anit.base

Public Class frmPress

    Dim picLegendaStrati As Bitmap
    Public imese As Integer
    ''' <summary>
    ''' VAP is Nothing until the first activation; the handlers below return early while it is
    ''' Nothing, so control events raised during construction don't reach the calculation.
    ''' </summary>
    Dim VAP As clsGlaser

    ''' <summary>
    ''' Hides rather than closes, so this form and its VAP stay alive while frmCond is shown.
    ''' </summary>
    Private Sub cmdAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCond.Click
        Me.Hide()
        frmCond.Show()
    End Sub
    ''' <summary>
    ''' Makes the owner form visible again before closing this one.
    ''' </summary>
    Private Sub cmdIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Owner.Visible = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the 24 grid rows built by frmPress_Activated, so that layout, with one column per
    ''' interface, must exist first.
    ''' </summary>
    Public Sub scriviPress()
        With Me.grdPress
            Dim Mese As Integer
            Dim it As clsInterfaccia = VAP.interfacce(0)

            For j As Integer = 0 To 11
                ' Maps grid position j (row pairs starting from October) to a calendar month: j=0
                ' gives 10, j=2 gives 12, j=3 gives 1, j=11 gives 9.
                Mese = IIf(j < 3, j + 10, j - 2)

                ' Pressione sulla superficie esterna
                it = VAP.interfacce(0)
                Dim riga As Integer = 2 * j

                ' Pressione sulle superfici interne
                For k As Integer = 1 To VAP.interfacce.Count
                    it = VAP.interfacce(k - 1)
                    ' The even row holds saturation pressure and the odd row the actual pressure,
                    ' both indexed by calendar month and shown with one decimal.
                    .Rows(riga).Cells(k - 1).Value = it.PressS(Mese).ToString("0.0")
                    .Rows(riga + 1).Cells(k - 1).Value = it.Press(Mese).ToString("0.0")
                Next
                riga += 1
                ' pressione nell'interstizio e condensa
                For k As Integer = 2 To VAP.interfacce.Count
                    it = VAP.interfacce(k - 1)
                    ' Positive Gc is painted yellow and negative cyan, the same colours the legend
                    ' grid in New labels as condensation and evaporation.
                    If (it.Gc(j + 1) > 0) Then
                        .Rows(riga).Cells(k - 1).Style.BackColor = Color.Yellow
                    ElseIf (it.Gc(j + 1) < 0) Then
                        .Rows(riga).Cells(k - 1).Style.BackColor = Color.Cyan
                    Else
                        .Rows(riga).Cells(k - 1).Style.BackColor = Color.LightGray
                    End If
                Next
            Next
        End With
    End Sub

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Attaches the form as an MDI child and sizes it to the main window's interior.
        Me.MdiParent = frmMainDalvovex
        Me.Size = frmMainDalvovex.misuraInt()
        colForm(Me)
        With Me.grdLegenda
            .Rows.Add(4)
            .Rows(0).Cells(0).Value = "Pressione saturazione[Pa]"
            .Rows(1).Cells(0).Value = "Pressione [Pa]"
            .Rows(2).Cells(0).Value = "Condensazione"
            .Rows(2).Cells(0).Style.BackColor = Color.Yellow
            .Rows(3).Cells(0).Value = "Evaporazione"
            .Rows(3).Cells(0).Style.BackColor = Color.Cyan
        End With
    End Sub

    Private Sub frmPress_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        ' calcola la condensa
        Dim grf As Graphics
        Dim i As Integer
        ' A fresh clsGlaser is built from the current parete on each activation or visibility
        ' change, so the results always reflect the wall as it is now.
        VAP = New clsGlaser(parete)
        VAP.calcCond()
        ' crea la legenda degli strati

        ' font del form
        Dim Font As Font = Me.Font

        ' Releases the previous bitmap before replacing it, since this handler runs repeatedly.
        If picLegendaStrati IsNot Nothing Then picLegendaStrati.Dispose()
        ' One 50-pixel slot per layer plus a margin slot on each side. With 3 layers the bitmap is
        ' 250 wide, the layers start at x=50, 100 and 150, and the internal-surface line is at
        ' x=200.
        picLegendaStrati = New Bitmap(50 * (VAP.parete.materiali.Count + 2), 60)
        grf = Graphics.FromImage(picLegendaStrati)

        Dim Pen As New Pen(Color.Black, 1)
        Dim brush As New SolidBrush(Color.Black)

        Dim myFormat As New StringFormat
        myFormat = StringFormat.GenericTypographic.Clone
        myFormat.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        myFormat.Alignment = StringAlignment.Center


        'pulisce lo sfondo
        grf.Clear(Color.LightGray)

        For i = 1 To VAP.parete.materiali.Count

            ' definisce il colore dello strato
            brush.Color = colore(VAP.parete.materiali(i - 1).cat)

            Dim l As Integer = 50 + (i - 1) * 50
            ' The fill is 51 wide, so adjacent layers overlap by one pixel and leave no gap.
            grf.FillRectangle(brush, l, 10, 51, 31)
            grf.DrawLine(Pen, l, 10, l, 40)

            'scrive la didascalia
            grf.DrawString(i & " - " & VAP.parete.materiali(i - 1).cat, Font, System.Drawing.Brushes.Black, l + 25, 10 + (30 - Font.Height) / 2, myFormat)

            ' Interface labels sit on the boundaries between layers, so the last layer gets none;
            ' its outer boundary is labelled Sup.Int. below.
            If i = VAP.parete.materiali.Count Then Exit For
            grf.DrawString("Interf." & i, Font, System.Drawing.Brushes.Black, l + 50, 42, myFormat)
        Next
        grf.DrawString("Sup.Est.", Font, System.Drawing.Brushes.Black, 50, 42, myFormat)
        grf.DrawString("Sup.Int.", Font, System.Drawing.Brushes.Black, 50 + VAP.parete.materiali.Count * 50, 42, myFormat)
        grf.DrawLine(Pen, 50 + VAP.parete.materiali.Count * 50, 10, 50 + VAP.parete.materiali.Count * 50, 40)
        grf.Dispose() : Pen.Dispose() : brush.Dispose() : myFormat.Dispose()

        'inizializza la tabella
        With Me.grdPress
            .Columns.Clear()
            .Columns.Add("ColPressEst", "Press. Est.")
            .Columns(0).Frozen = True
            .Columns(0).ReadOnly = True
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

            ' The columns are the external surface, interfacce.Count-2 inner interfaces and the
            ' internal surface, so the column count equals interfacce.Count, which scriviPress
            ' relies on for Cells(k-1).
            For i = 1 To VAP.interfacce.Count - 2
                .Columns.Add("ColInterf" & i, "Interf. " & i)
                .Columns(i).ReadOnly = True
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            .Columns.Add("ColPressInt", "Press. Int.")
            .Columns(.Columns.Count - 1).ReadOnly = True
            .Columns(.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable

            .Rows.Add(24)
            ' Only even rows get a month header. i=0 gives (0+9) mod 12 + 1 = 10, October; i=6
            ' gives (3+9) mod 12 + 1 = 1, January.
            For i = 0 To 22 Step 2
                .Rows(i).HeaderCell.Value = anitUtil.mese((i / 2 + 9) Mod 12 + 1) ' intestazione in tabella
            Next
        End With

        With grdPress
            'adatta la larghezza delle colonne
            Dim w As Integer = (.ClientSize.Width - .Columns(0).Width) / (.Columns.Count - 1)
            If w > 60 Then w = 60
            For i = 0 To .Columns.Count - 1
                .Columns(i).Width = w
            Next
            'adatta l'altezza delle righe
            Dim h As Integer = (.ClientSize.Height - .ColumnHeadersHeight) / 24
            For i = 0 To 23
                .Rows(i).Height = h
            Next
        End With
        'attiva/disattiva il comando per la condensa accumulata
        btnCond.Enabled = VAP.MaMax > 0
        If VAP.MaMax > 0 Then
            btnCond.BackColor = Color.Red
        Else
            btnCond.BackColor = Color.LightGreen
        End If

        scriviPress()

        grafGlaser(0, picPress, VAP, "", 0, 0)

        anitGraf.grafico(picInterf, VAP.parete, 10, 10, 10, 20, "", 0, 0, 1)

        grafInterf(picInterf, VAP, 10, 10, 10, 20)

        ' Checking the radio button whose Tag matches the stored mode raises
        ' rbtMesi_CheckedChanged, which runs grafMesiRel and sets whether the check boxes are
        ' enabled.
        For Each wid As Object In Me.grpMesi.Controls
            If wid.GetType.Name = "RadioButton" Then
                If CByte(DirectCast(wid, RadioButton).Tag) = VAP.parete.bSelGrafMese Then
                    DirectCast(wid, RadioButton).Checked = True
                Else
                    DirectCast(wid, RadioButton).Checked = False
                End If
            End If
        Next

        ' aggiorna il grafico dei mesi
        grafMesiRel(VAP.parete.bSelGrafMese)

    End Sub
    ''' <summary>
    ''' Sets the twelve month check boxes from mode bSel. Mode 0 checks months where some interface
    ''' has Ma &gt; 0, mode 1 checks all, mode 2 clears all, and mode 3 uses the stored bGrafMese.
    ''' Each change of Checked raises chkMese_CheckedChanged, which writes the box back into
    ''' parete.bGrafMese.
    ''' </summary>
    Private Sub grafMesiRel(ByVal bSel As Byte)
        Select Case bSel
            Case 0
                For Each wid As Object In Me.grpMesi.Controls
                    If wid.GetType.Name = "CheckBox" Then
                        DirectCast(wid, CheckBox).Checked = False
                    End If
                Next

                For i As Integer = 1 To 12

                    ' Converts calendar month i (the check box Tag) to the October-first index
                    ' used by Ma: i=10 gives 1, i=12 gives 3, i=1 gives 4, i=9 gives 12.
                    Dim j As Integer = IIf(i > 9, i - 9, i + 3)

                    For Each It As clsInterfaccia In VAP.interfacce
                        If (It.Ma(j) > 0) Then
                            For Each wid As Object In Me.grpMesi.Controls
                                If wid.GetType.Name = "CheckBox" Then
                                    If CInt(DirectCast(wid, CheckBox).Tag) = i Then
                                        DirectCast(wid, CheckBox).Checked = True

                                    End If
                                End If
                            Next

                            ' One interface with Ma > 0 is enough to mark the month, so scanning
                            ' stops here.
                            Exit For
                        End If
                    Next
                Next
            Case 1
                For Each wid As Object In Me.grpMesi.Controls
                    If wid.GetType.Name = "CheckBox" Then
                        DirectCast(wid, CheckBox).Checked = True

                    End If
                Next

                Return
            Case 2
                For Each wid As Object In Me.grpMesi.Controls
                    If wid.GetType.Name = "CheckBox" Then
                        DirectCast(wid, CheckBox).Checked = False
                    End If
                Next
            Case 3
                For Each wid As Object In Me.grpMesi.Controls
                    If wid.GetType.Name = "CheckBox" Then
                        ' The check box Tag is used directly as the index into bGrafMese.
                        If VAP.parete.bGrafMese(CInt(DirectCast(wid, CheckBox).Tag)) = 1 Then
                            DirectCast(wid, CheckBox).Checked = True
                        Else
                            DirectCast(wid, CheckBox).Checked = False
                        End If
                    End If
                Next

        End Select
    End Sub

    Private Sub frmPress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub grdPress_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPress.CellClick
        If e.RowIndex < 0 Then Return
        If VAP Is Nothing Then Return
        ' Reverses the grid row layout. Rows 0 and 1 give -2, which is raised to 10 (October); row
        ' 6 gives 1 (January); row 5 gives 0, which is raised to 12.
        imese = (e.RowIndex \ 2) - 2
        If imese < 1 Then imese += 12
        ' Setting the index raises cboMese_SelectedIndexChanged, which redraws the chart for that
        ' month.
        Me.cboMese.SelectedIndex = imese - 1
    End Sub
    Private Sub grdPress_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPress.CellContentClick

    End Sub

    Private Sub cboMese_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMese.SelectedIndexChanged
        ' Combo index 0 is passed to the chart as month 1.
        imese = cboMese.SelectedIndex + 1
        grafGlaser(imese, picPress, VAP, "", 0, 0)
    End Sub

    Private Sub chkSuddiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSuddiv.CheckedChanged
        ' Switches Rmax between 0.25 and 25000, then reruns the activation handler to rebuild the
        ' legend, grid and charts.
        If VAP Is Nothing Then Return
        If Me.chkSuddiv.Checked Then
            VAP.Rmax = 0.25
        Else
            VAP.Rmax = 25000
        End If
        frmPress_Activated(Nothing, Nothing)
    End Sub

    Private Sub chkMese_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMeseGen.CheckedChanged, chkMeseFeb.CheckedChanged, chkMeseMar.CheckedChanged, chkMeseApr.CheckedChanged, chkMeseMag.CheckedChanged, chkMeseGiu.CheckedChanged, chkMeseLug.CheckedChanged, chkMeseAgo.CheckedChanged, chkMeseSet.CheckedChanged, chkMeseOtt.CheckedChanged, chkMeseNov.CheckedChanged, chkMeseDic.CheckedChanged
        ' Ignored until the first activation. Otherwise it writes 1 for checked or 0 for unchecked
        ' into parete.bGrafMese at the index held in the box's Tag.
        If VAP Is Nothing Then Return
        With DirectCast(sender, CheckBox)
            If .Checked Then
                parete.bGrafMese(CInt(.Tag)) = 1
            Else
                parete.bGrafMese(CInt(.Tag)) = 0
            End If

        End With
    End Sub

    Private Sub rbtMesi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtMesiCond.CheckedChanged, rbtMesiNessuno.CheckedChanged, rbtMesiTutti.CheckedChanged, rbtMesiUte.CheckedChanged
        If VAP Is Nothing Then Return
        With DirectCast(sender, RadioButton)
            ' Changing the selection raises this handler for both the unchecked and the newly
            ' checked button; only the checked one acts.
            If .Checked Then
                VAP.parete.bSelGrafMese = CByte(.Tag)
                ' Mode 3 unlocks the boxes for the user to edit; any other mode recomputes them
                ' through grafMesiRel and locks them.
                If VAP.parete.bSelGrafMese = 3 Then
                    For Each wid As Object In Me.grpMesi.Controls
                        If wid.GetType.Name = "CheckBox" Then
                            DirectCast(wid, CheckBox).Enabled = True
                        End If
                    Next
                Else
                    grafMesiRel(VAP.parete.bSelGrafMese)
                    For Each wid As Object In Me.grpMesi.Controls
                        If wid.GetType.Name = "CheckBox" Then
                            DirectCast(wid, CheckBox).Enabled = False
                        End If
                    Next
                End If
            End If

        End With
    End Sub
End Class
