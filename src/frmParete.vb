' Edits the ordered layer list of the shared object parete and shows what it computes. Materials
' are read by category from one of two OleDb archives (connUte when chkUte is checked, otherwise
' connDalvovex) into grdMat. Clicking a material stores its Ind in IDmat, and btnAgg_Click turns
' it into a clsMateriale placed in parete.materiali at the position in updNr. Every change to
' layers, orientation, surface resistances or outer-surface mode ends in aggiornaDati, which
' rebuilds grdStrati, runs parete.calcTot and calcF, fills grdRis and grdDin, and redraws the
' section. In grdStrati, row 0 is the outer surface, rows 1 to Count are the layers and the last
' row is the internal surface.
Imports System.Collections.ObjectModel
Imports System.Data.OleDb
Imports it.anit.base

Public Class frmParete
    ''' <summary>
    ''' Three-letter category code taken from the start of the cboCat item; it selects the materiali
    ''' rows and decides which grid columns show.
    ''' </summary>
    Private cat As String
    ''' <summary>
    ''' Ind of the material picked in grdMat; 0 means nothing is picked, and btnAgg_Click refuses to
    ''' add until a row is clicked.
    ''' </summary>
    Private IDmat As Integer
    ''' <summary>
    ''' Index of the grdStrati row last entered, which equals the 1-based layer position; 0 is the
    ''' outer surface row.
    ''' </summary>
    Private IDstrato As Integer
    ''' <summary>
    ''' Stays True until Load runs, so txtRs_TextChanged ignores text changes made before then.
    ''' </summary>
    Private bLoading As Boolean = True
    ''' <summary>
    ''' Factor applied to the archive's C value in btnAgg_Click: a stored 0.24 becomes 0.24 × 4184 =
    ''' 1004.16.
    ''' </summary>
    Const Cal_J As Double = 4184

    Private Sub cboCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCat.SelectedIndexChanged
        ' SelectedIndex is -1 when the combo is cleared; returning keeps cat and the grid as they
        ' were.
        If cboCat.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' An Ind belongs to one category, so the previous pick is cleared before the list changes.
        IDmat = 0
        ' An item reading "INA..." gives cat = "INA".
        cat = cboCat.SelectedItem.ToString.Substring(0, 3)
        caricaMat()
        ' The emissivity inputs apply only to the INA category, and btnAgg_Click validates them
        ' only there.
        If cat = "INA" Then
            grpEps.Visible = True
        Else
            grpEps.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Refills grdMat with the materials of category cat from the archive chosen by chkUte, ordered
    ''' by ind. Each row's header holds Ind as text, which grdMat_CellClick reads back into IDmat.
    ''' </summary>
    Private Sub caricaMat()
        If cat = "" Then Exit Sub
        With grdMat
            ' MUR and SOL entries are described by surface mass and resistance, so density and
            ' conductivity are hidden; all other categories show the reverse.
            If cat = "MUR" Or cat = "SOL" Then
                .Columns(1).Visible = False ' Densità
                .Columns(2).Visible = False ' Conduttività
                .Columns(3).Visible = True ' Massa superficiale
                .Columns(4).Visible = True ' Resistenza
            Else
                .Columns(1).Visible = True ' Densità
                .Columns(2).Visible = True ' Conduttività
                .Columns(3).Visible = False ' Massa superficiale
                .Columns(4).Visible = False ' Resistenza
            End If
        End With
        Dim strSql As String = "SELECT * FROM materiali WHERE cat = ? ORDER BY ind"
        Dim cmdMat As New OleDbCommand()
        cmdMat.CommandText = strSql
        cmdMat.Parameters.AddWithValue("@cat", cat)
        Dim u As Integer
        ' The same check picks the connection here, in grdMat_CellClick and in btnAgg_Click, so
        ' all three read the same archive.
        If chkUte.Checked Then
            cmdMat.Connection = connUte
        Else
            cmdMat.Connection = connDalvovex
        End If
        Dim rstMat As OleDbDataReader
        rstMat = cmdMat.ExecuteReader
        If rstMat.IsClosed Then Exit Sub
        With grdMat
            ' Rows are cleared only after the query has returned a reader, so a query that throws
            ' leaves the old list in place.
            .Rows.Clear()
            u = 0
            While rstMat.Read
                .Rows.Add()
                .Rows(u).HeaderCell.Value = rstMat("Ind").ToString
                .Rows(u).Cells(0).Value = rstMat("nome")
                ' Values from connUte are formatted to two and three decimals; values from
                ' connDalvovex are shown as stored.
                If chkUte.Checked Then
                    .Rows(u).Cells(1).Value = Format(rstMat("rho"), "0.00")
                    .Rows(u).Cells(2).Value = Format(rstMat("lambda"), "0.000")
                Else
                    .Rows(u).Cells(1).Value = rstMat("rho")
                    .Rows(u).Cells(2).Value = rstMat("lambda")
                End If
                .Rows(u).Cells(3).Value = rstMat("massaSup")
                .Rows(u).Cells(4).Value = rstMat("R")
                .Rows(u).Cells(5).Value = Format(rstMat("C"), "0.00")
                ' A negative mu marks a material whose values are tabulated in sdvar; btnAgg_Click
                ' loads them through apriSdVar when mu is -1.
                If CDbl(rstMat("mu")) < 0 Then
                    .Rows(u).Cells(6).Value = "var"
                Else
                    .Rows(u).Cells(6).Value = rstMat("mU")
                End If
                u += 1
            End While
            rstMat.Close()
        End With
    End Sub

    Private Sub txtEpsEst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEpsEst.KeyPress
        ' Each typed character is replaced by what Reali returns for it; txtEpsInt and txtSpess
        ' use the same filter.
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtEpsInt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEpsInt.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtSpess_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSpess.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Looks up the clicked material again by cat and Ind and copies its stored spessore into
    ''' txtSpess as the default thickness.
    ''' </summary>
    Private Sub grdMat_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMat.CellClick
        Dim cmdMat As New OleDbCommand()
        ' A click on the column header row has RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' The header text set in caricaMat is converted back to an integer here.
        IDmat = grdMat.Rows(e.RowIndex).HeaderCell.Value
        cmdMat.CommandText = "SELECT * FROM materiali WHERE cat = ? AND ind = ?"
        cmdMat.Parameters.AddWithValue("@cat", cat)
        cmdMat.Parameters.AddWithValue("@ind", IDmat)
        If chkUte.Checked Then
            cmdMat.Connection = connUte
        Else
            cmdMat.Connection = connDalvovex
        End If
        Dim rstMat As OleDbDataReader
        rstMat = cmdMat.ExecuteReader
        rstMat.Read()
        txtSpess.Text = rstMat("spessore").ToString
        rstMat.Close()
    End Sub

    ''' <summary>
    ''' Validates the inputs, builds a clsMateriale from the archive row plus the typed thickness
    ''' and emissivities, and places it in parete.materiali at position updNr. In replace mode the
    ''' layer at that position is removed first. Two entries instead switch parete.bSupE and add no
    ''' layer.
    ''' </summary>
    Private Sub btnAgg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgg.Click
        Dim cmdMat As New OleDbCommand()
        If IDmat = 0 Then
            MsgBox("Selezionare il materiale")
            Exit Sub
        End If

        ' From here on a runtime error does not stop the handler; execution resumes at the next
        ' statement. The checks on Err below keep a failed lookup or position from adding a layer.
        On Error Resume Next

        If cat = "INA" Then

            ' INA entry 3 adds no layer and skips the emissivity checks: it sets bSupE to 6, which
            ' aggiornaDati shows on the outer surface row as "Camera d'aria fortemente ventilata".
            If IDmat = 3 Then
                parete.bSupE = 6
                aggiornaDati()
                Exit Sub
            End If

            ' Each emissivity must be greater than 0 and at most 1; a value of exactly 1 passes.
            If Val(VirgPunto(txtEpsEst.Text)) <= 0 Or Val(VirgPunto(txtEpsEst.Text)) > 1 Then
                MsgBox("L'emissività deve essere maggiore di 0 e minore di 1")
                txtEpsEst.Focus()
                Exit Sub
            End If
            If Val(VirgPunto(txtEpsInt.Text)) <= 0 Or Val(VirgPunto(txtEpsInt.Text)) > 1 Then
                MsgBox("L'emissività deve essere maggiore di 0 e minore di 1")
                txtEpsInt.Focus()
                Exit Sub
            End If
        End If

        ' MUR entry 97 likewise only sets bSupE to 5, shown as "Copertura discontinua";
        ' btnElim_Click at position 0 resets both modes.
        If cat = "MUR" And IDmat = 97 Then
            parete.bSupE = 5
            aggiornaDati()
            Exit Sub
        End If

        ' Val returns 0 for empty or non-numeric text, so such input counts as a missing
        ' thickness.
        If Val(VirgPunto(txtSpess.Text)) = 0 Then
            MsgBox("Inserire spessore")
            txtSpess.Focus()
            Exit Sub
        End If

        ' pos is 1-based: 1 is the first layer after the outer surface, and Count + 1 appends.
        Dim pos As Integer = updNr.Value
        If pos < 1 Then
            MsgBox("Inserire posizione")
            updNr.Focus()
            Exit Sub
        End If

        Dim mat As New clsMateriale
        Dim rstMat As OleDbDataReader
        Dim strMat As String = "SELECT * FROM materiali WHERE cat = ? AND ind = ?"
        ' bUte records which archive the layer came from; aggiornaDati shows such layers in blue
        ' and grafico hatches them.
        If chkUte.Checked Then
            cmdMat.Connection = connUte
            mat.bUte = 1
        Else
            cmdMat.Connection = connDalvovex
            mat.bUte = 0
        End If
        cmdMat.CommandText = strMat
        cmdMat.Parameters.AddWithValue("@cat", cat)
        cmdMat.Parameters.AddWithValue("@ind", IDmat)
        rstMat = cmdMat.ExecuteReader
        rstMat.Read()

        mat.cat = cat
        mat.ID = IDmat
        mat.descr = rstMat("nome").ToString
        mat.spess = Val(VirgPunto(txtSpess.Text))
        mat.rho = rstMat("rho")
        mat.C = CDbl(rstMat("C")) * Cal_J
        mat.mu = rstMat("mu")

        ' Air layers take the current orientation and both emissivities and get no lambda, and Ind
        ' 2 is flagged as ventilated; other categories take lambda from the archive.
        If mat.cat = "INA" Then
            mat.orient = parete.orient
            mat.epsEst = Val(VirgPunto(txtEpsEst.Text))
            mat.epsInt = Val(VirgPunto(txtEpsInt.Text))
            If CInt(rstMat("Ind")) = 2 Then
                mat.vent = 1
            Else
                mat.vent = 0
            End If
        Else
            mat.lambda = rstMat("lambda")
        End If
        rstMat.Close()
        ' A material no longer in the archive, or a field that cannot be read, adds nothing.
        If Err.Number <> 0 Then MsgBox(Err.Description) : Exit Sub

        ' A mu of -1 pulls the ur/sd table into the layer before it is stored.
        If mat.mu = -1 Then
            apriSdVar(mat, IDmat, cmdMat.Connection)
        End If

        ' With 3 layers and pos 3, index 2 is removed, Count drops to 2, pos exceeds it and the
        ' new layer is appended, landing again at index 2. A pos beyond Count makes RemoveAt fail,
        ' which the Err check reports.
        If rbtSost.Checked Then
            parete.materiali.RemoveAt(pos - 1)
            If Err.Number <> 0 Then MsgBox("Selezionare lo strato da sostituire") : Exit Sub
        End If
        ' Positions past the end append, so updNr's default of Count + 1 adds at the bottom.
        If pos > parete.materiali.Count Then
            parete.materiali.Add(mat)
        Else
            parete.materiali.Insert(pos - 1, mat)
        End If
        ' A reflective membrane from the main archive brings its own unventilated 35 mm air layer,
        ' inserted right after the new layer: at index pos, or at the end when the membrane was
        ' appended. Like is case-sensitive unless Option Compare Text is in effect.
        If mat.cat = "IMP" And mat.bUte = 0 And mat.descr Like "*REFLEX*" Then
            mat = New clsMateriale
            With mat
                .cat = "INA"
                .descr = "Camera non ventilata"
                .spess = 0.035
                .rho = 1
                .C = 1004
                .mu = 1
                .orient = parete.orient
                .epsEst = 0.9
                .epsInt = 0.1
            End With
            parete.materiali.Insert(Math.Min(pos, parete.materiali.Count), mat)
        End If
        aggiornaDati()
    End Sub

    ''' <summary>
    ''' Fills mat.ur and mat.sd from the sdvar rows of material ID in ascending ur, growing both
    ''' arrays together so each index pairs one ur with its sd. If the query throws, or returns no
    ''' rows, the arrays are left as they were.
    ''' </summary>
    Private Sub apriSdVar(ByRef mat As clsMateriale, ByVal ID As Integer, ByRef cnn As OleDbConnection)
        Dim s As Integer
        Dim cmdSdVar As New OleDbCommand("SELECT * FROM sdvar WHERE IDmat=? ORDER BY ur", cnn)
        cmdSdVar.Parameters.AddWithValue("@IDmat", ID)
        Dim rstSdVar As OleDbDataReader
        Try
            rstSdVar = cmdSdVar.ExecuteReader
        Catch ex As Exception
            Exit Sub
        End Try
        Do While rstSdVar.Read
            ' ReDim Preserve keeps the earlier pairs; after the third row both arrays have upper
            ' bound 2.
            ReDim Preserve mat.ur(s), mat.sd(s)
            mat.ur(s) = rstSdVar("ur")
            mat.sd(s) = rstSdVar("sd")
            s += 1
        Loop
        rstSdVar.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds every view of parete from its current state, and every editing handler calls it
    ''' afterwards. calcTot runs before grdRis is filled and calcF before grdDin, because those
    ''' grids read the values just computed.
    ''' </summary>
    Public Sub aggiornaDati()
        Dim c As Color
        Dim i As Integer
        With grdStrati
            .Rows.Clear()
            ' Count + 2 rows: row 0 for the outer surface, one per layer, and a last row for the
            ' internal surface.
            For i = 1 To parete.materiali.Count + 2
                .Rows.Add()
            Next
            ' i starts at 1 so the layer at list index k lands on row k + 1, matching the
            ' positions used by updNr and IDstrato.
            i = 1
            For Each mat As clsMateriale In parete.materiali
                c = colore(mat.cat)
                .Rows(i).HeaderCell.Value = i.ToString
                .Rows(i).Cells(0).Style.BackColor = c
                .Rows(i).Cells(0).Value = mat.cat
                If mat.bUte = 1 Then
                    .Rows(i).Cells(1).Style.ForeColor = Color.Blue
                Else
                    .Rows(i).Cells(1).Style.ForeColor = Color.Black
                End If
                .Rows(i).Cells(1).Value = mat.descr
                .Rows(i).Cells(2).Value = Format(mat.spess, "0.000")
                .Rows(i).Cells(3).Value = Format(mat.rho, "0")
                .Rows(i).Cells(4).Value = Format(mat.lambda, "0.000")
                .Rows(i).Cells(5).Value = Format(mat.C, "0")
                If mat.mu < 0 Then
                    .Rows(i).Cells(6).Value = "var"
                Else
                    .Rows(i).Cells(6).Value = Format(mat.mu, "0")
                End If
                .Rows(i).Cells(7).Value = Format(mat.massaSup, "0.0")
                .Rows(i).Cells(8).Value = Format(mat.Res, "0.000")
                .Rows(i).Cells(9).Value = Format(mat.spEq, "0.000")
                ' diff is scaled by 1,000,000 for display: 2.5E-7 shows as 0.250.
                .Rows(i).Cells(10).Value = Format(1000000 * mat.diff, "0.000")
                i += 1
            Next
            ' Row 0's label follows bSupE: btnAgg_Click sets 5 and 6 and chkInt sets 1; any other
            ' value shows the outer surface.
            Select Case parete.bSupE
            Case 5
                .Rows(0).Cells(1).Value = "Copertura discontinua"
            Case 6
                .Rows(0).Cells(1).Value = "Camera d'aria fortemente ventilata"
            Case 1
                .Rows(0).Cells(1).Value = "Superficie interna"
            Case Else
                .Rows(0).Cells(1).Value = "Superficie esterna"
            End Select
            .Rows(0).Cells(8).Value = parete.Rse
            .Rows(.Rows.Count - 1).Cells(1).Value = "Superficie interna"
            .Rows(.Rows.Count - 1).Cells(8).Value = parete.Rsi
        End With
        parete.calcTot()
        With grdRis
            .Rows(0).Cells(0).Value = Format(parete.spess, "0.000")
            .Rows(1).Cells(0).Value = Format(parete.massaSup, "0.00")
            .Rows(2).Cells(0).Value = Format(parete.massaSupInt, "0.00")
            ' Resistance is shown as 1/U, so a U of 0.4 gives 2.50; a U of 0 shows "0.00" instead
            ' of being divided.
            If parete.U = 0 Then
                .Rows(3).Cells(0).Value = "0.00"
            Else
                .Rows(3).Cells(0).Value = Format(1 / parete.U, "0.00")
            End If
            .Rows(4).Cells(0).Value = Format(parete.U, "0.000")
        End With
        grafico()
        parete.calcF()
        With grdDin
            .Rows(0).Cells(0).Value = Format(parete.U, "0.000")
            .Rows(0).Cells(1).Value = Format(parete.Uest, "0.000")
            .Rows(1).Cells(0).Value = Format(parete.Yie, "0.000")
            .Rows(1).Cells(1).Value = Format(parete.YieEst, "0.000")
            .Rows(2).Cells(0).Value = Format(parete.f, "0.000")
            .Rows(2).Cells(1).Value = Format(parete.Fest, "0.000")
            ' phi is rounded to whole minutes, then split into hours and minutes: 9.46 gives
            ' 567.6, rounded to 568, shown as "9h 28'".
            .Rows(3).Cells(0).Value = Math.Round(60 * parete.phi) \ 60 & "h " & Math.Round(60 * parete.phi) Mod 60 & "'"
            .Rows(3).Cells(1).Value = Math.Round(60 * parete.phiEst) \ 60 & "h " & Math.Round(60 * parete.phiEst) Mod 60 & "'"
            .Rows(4).Cells(0).Value = Format(parete.chiInt, "0.00")
            .Rows(4).Cells(1).Value = Format(parete.chiIntEst, "0.00")
            .Rows(5).Cells(0).Value = Format(parete.chiEst, "0.00")
            .Rows(5).Cells(1).Value = Format(parete.chiEstEst, "0.00")
            .Rows(6).Cells(0).Value = Format(parete.Yii, "0.000")
            .Rows(6).Cells(1).Value = Format(parete.YiiEst, "0.000")
            .Rows(7).Cells(0).Value = Format(parete.Yee, "0.000")
            .Rows(7).Cells(1).Value = Format(parete.YeeEst, "0.000")
        End With
        ' Pointing updNr past the last layer makes the next add append.
        updNr.Value = parete.materiali.Count + 1
        With frmMainDalvovex
            ' With layers present, four main-form tools are enabled; an empty list disables those
            ' and btnVapInterst.
            If parete.materiali.Count > 0 Then
                .btnVapSup.Enabled = True
                .btnVerU.Enabled = True
                .btnDina.Enabled = True
                .btnRelPar.Enabled = True
            Else
                .btnVapSup.Enabled = False
                .btnVapInterst.Enabled = False
                .btnVerU.Enabled = False
                .btnDina.Enabled = False
                .btnRelPar.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Draws the layers to scale on a 200×200 bitmap inside a 170-pixel frame at (10,10) and shows
    ''' a copy in picGraf after disposing the old image. Each band is spess × 170 / parete.spess
    ''' pixels, so a 0.1 layer in a 0.4 total gets 42.5. With no layers the picture stays empty.
    ''' </summary>
    Public Sub grafico()

        Dim b As New Bitmap(200, 200)
        Dim c As Color
        Dim g As Graphics = Graphics.FromImage(b)
        Dim Font As New System.Drawing.Font("MS Sans Serif", 10)
        If picGraf.Image IsNot Nothing Then picGraf.Image.Dispose()
        picGraf.Image = Nothing
        Dim posx, spessx, posy, lungx As Single
        Dim mat As Collection(Of clsMateriale) = parete.materiali
        If mat.Count = 0 Then
            g.Dispose() : b.Dispose() : Font.Dispose()
            Exit Sub
        End If

        g.FillRectangle(Brushes.White, 0, 0, 200, 200)
        g.DrawRectangle(Pens.Black, 10, 10, 170, 170)
        posy = 10
        posx = 10
        lungx = 170

        Dim u As Integer
        For u = 1 To mat.Count
            With mat(u - 1)
                c = colore(.cat)
                Dim ff As New SolidBrush(c)
                Dim b1 As New System.Drawing.Drawing2D.HatchBrush _
                    (System.Drawing.Drawing2D.HatchStyle.BackwardDiagonal, Drawing.Color.Black, c)
                spessx = .spess * 170 / parete.spess
                ' orient 0 stacks horizontal bands from the top with numbers at x 180; orient 1
                ' lays vertical strips from the left with numbers at y 180. Any other value stacks
                ' bands upward from the bottom edge at 180, so layer 1 sits lowest.
                Select Case parete.orient
                Case 0
                    ' Layers from connUte are hatched over the category colour; all others are
                    ' filled solid.
                    If .bUte = 1 Then
                        g.FillRectangle(b1, posx, posy, lungx, spessx)
                    Else
                        g.FillRectangle(ff, posx, posy, lungx, spessx)
                    End If
                    g.DrawRectangle(Pens.Black, posx, posy, lungx, spessx)
                    g.DrawString(u.ToString, Font, Brushes.Black, 180, posy + spessx / 2)
                Case 1
                    If .bUte = 1 Then
                        g.FillRectangle(b1, posy, posx, spessx, lungx)
                    Else
                        g.FillRectangle(ff, posy, posx, spessx, lungx)
                    End If
                    g.DrawRectangle(Pens.Black, posy, posx, spessx, lungx)
                    g.DrawString(u.ToString, Font, Brushes.Black, posy + spessx / 2, 180)
                Case Else
                    If .bUte = 1 Then
                        g.FillRectangle(b1, posx, 190 - posy - spessx, lungx, spessx)
                    Else
                        g.FillRectangle(ff, posx, 190 - posy - spessx, lungx, spessx)
                    End If
                    g.DrawRectangle(Pens.Black, posx, 190 - posy - spessx, lungx, spessx)
                    g.DrawString(u.ToString, Font, Brushes.Black, 180, 190 - posy - spessx / 2)
                End Select
                ff.Dispose()
                b1.Dispose()
                posy += spessx
            End With
        Next

        g.Flush()
        ' A clone is assigned so that b can be disposed right after without affecting the
        ' displayed image.
        picGraf.Image = b.Clone
        g.Dispose()
        b.Dispose()
        Font.Dispose()
    End Sub

    ''' <summary>
    ''' The button's Tag holds the orientation code, which is copied to parete and to every INA
    ''' layer. Setting txtRsi and txtRse raises txtRs_TextChanged, which parses the text back into
    ''' parete and recomputes once Load has run.
    ''' </summary>
    Private Sub rbtOr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtOrSoff.CheckedChanged, rbtOrPar.CheckedChanged, rbtOrPav.CheckedChanged
        parete.orient = CInt(DirectCast(sender, RadioButton).Tag)
        For Each m As clsMateriale In parete.materiali
            If m.cat = "INA" Then
                m.orient = parete.orient
            End If
        Next
        txtRsi.Text = parete.Rsi.ToString
        txtRse.Text = parete.Rse.ToString
        aggiornaDati()
    End Sub

    ''' <summary>
    ''' Position 0, the outer surface row, turns bSupE modes 5 and 6 back to 4 instead of deleting
    ''' anything. Any other position removes the layer at updNr after confirmation.
    ''' </summary>
    Private Sub btnElim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElim.Click
        Dim nr As Integer = updNr.Value
        If nr = 0 AndAlso (parete.bSupE = 5 Or parete.bSupE = 6) Then
            parete.bSupE = 4
            aggiornaDati()
            Exit Sub
        End If
        If nr < 1 Or nr > parete.materiali.Count Then
            MsgBox("Selezionare lo strato da eliminare")
            Exit Sub
        End If
        Dim r As MsgBoxResult = MsgBox("Eliminare " & parete.materiali(nr - 1).descr & "?", MsgBoxStyle.YesNo)
        If r = MsgBoxResult.No Then Exit Sub
        parete.materiali.RemoveAt(nr - 1)
        aggiornaDati()
    End Sub

    Private Sub chkUte_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUte.CheckedChanged
        ' Ind values belong to one archive, so the pick is cleared when the archive changes.
        IDmat = 0
        caricaMat()
    End Sub

    Private Sub chkInt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInt.CheckedChanged
        ' Unchecking resets bSupE to 4 only when it was 1, so modes 5 and 6 set by btnAgg_Click
        ' survive.
        If chkInt.Checked Then
            parete.bSupE = 1
        ElseIf parete.bSupE = 1 Then
            parete.bSupE = 4
        End If
        txtRsi.Text = parete.Rsi.ToString
        txtRse.Text = parete.Rse.ToString
        aggiornaDati()
    End Sub

    ''' <summary>
    ''' Creates the fixed rows of grdRis and grdDin; aggiornaDati writes to them by index, so the
    ''' row order here must match its order.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        Me.MdiParent = frmMainDalvovex
        colForm(Me)

        With grdRis
            .Rows.Add()
            .Rows(0).HeaderCell.Value = "Spessore [m]"
            .Rows.Add()
            .Rows(1).HeaderCell.Value = "Massa superficiale [kg/m²]"
            .Rows.Add()
            .Rows(2).HeaderCell.Value = "Massa superficiale esclusi intonaci [kg/m²]"
            .Rows.Add()
            .Rows(3).HeaderCell.Value = "Resistenza [m²K/W]"
            .Rows.Add()
            .Rows(4).HeaderCell.Value = "Trasmittanza [W/m²K]"
        End With

        With grdDin
            .Rows.Add()
            .Rows(0).HeaderCell.Value = "Trasmittanza [W/m²K]"
            .Rows.Add()
            .Rows(1).HeaderCell.Value = "Trasmittanza periodica [W/m²K]"
            .Rows.Add()
            .Rows(2).HeaderCell.Value = "Attenuazione"
            .Rows.Add()
            .Rows(3).HeaderCell.Value = "Sfasamento"
            .Rows.Add()
            .Rows(4).HeaderCell.Value = "Capacità termica interna [kJ/m²K]"
            .Rows.Add()
            .Rows(5).HeaderCell.Value = "Capacità termica esterna [kJ/m²K]"
            .Rows.Add()
            .Rows(6).HeaderCell.Value = "Ammettenza interna [W/m²K]"
            .Rows.Add()
            .Rows(7).HeaderCell.Value = "Ammettenza esterna [W/m²K]"
        End With
    End Sub

    ''' <summary>
    ''' Syncs chkInt and the orientation buttons to parete each time the form is activated or its
    ''' visibility changes; changing them raises their own handlers, which also recompute. An orient
    ''' other than 0, 1 or -1 leaves the buttons as they are.
    ''' </summary>
    Private Sub frmParete_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        If parete.bSupE = 1 Then
            chkInt.Checked = True
        Else
            chkInt.Checked = False
        End If

        Select Case parete.orient
            Case 0
                rbtOrSoff.Checked = True
            Case 1
                rbtOrPar.Checked = True
            Case -1
                rbtOrPav.Checked = True
        End Select

        aggiornaDati()
    End Sub

    Private Sub btnArch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArch.Click
        frmArch.ShowDialog()
    End Sub

    Private Sub txtSpess_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSpess.TextChanged

    End Sub

    Private Sub grdStrati_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdStrati.CellClick
    End Sub

    ''' <summary>
    ''' The row index doubles as the layer position and is copied to updNr, so add, replace and
    ''' delete act on the selected row.
    ''' </summary>
    Private Sub grdStrati_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdStrati.RowEnter
        IDstrato = e.RowIndex
        updNr.Value = IDstrato
        btnSu.Enabled = False
        btnSu.Image = My.Resources.frecciaSuN
        btnGiu.Enabled = False
        btnGiu.Image = My.Resources.frecciaGiuN
        ' Only a layer moves: the internal surface row, Count + 1, has no layer to move up.
        If IDstrato > 1 And IDstrato <= parete.materiali.Count Then
            btnSu.Enabled = True
            btnSu.Image = My.Resources.frecciaSu
        End If
        ' Down is enabled for rows below Count; row 0 also passes this test, but btnGiu_Click
        ' ignores it.
        If IDstrato < parete.materiali.Count Then
            btnGiu.Enabled = True
            btnGiu.Image = My.Resources.frecciaGiu
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected layer up one place: with IDstrato 3, index 2 is removed and inserted at
    ''' index 1. st keeps the position because aggiornaDati rebuilds the rows, which may fire
    ''' RowEnter; the direct call then sets IDstrato, updNr and the buttons to the moved layer's new
    ''' row.
    ''' </summary>
    Private Sub btnSu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSu.Click
        If IDstrato <= 1 Then Exit Sub
        Dim mat As clsMateriale = parete.materiali(IDstrato - 1).clone
        parete.materiali.RemoveAt(IDstrato - 1)
        parete.materiali.Insert(IDstrato - 2, mat)
        Dim st As Integer = IDstrato
        aggiornaDati()
        grdStrati_RowEnter(Nothing, New DataGridViewCellEventArgs(0, st - 1))
    End Sub

    ''' <summary>
    ''' Moves the selected layer down one place: with IDstrato 2 of 4 layers, index 1 goes to index
    ''' 2 and IDstrato becomes 3. Row 0 and the last layer are rejected.
    ''' </summary>
    Private Sub btnGiu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGiu.Click
        If IDstrato = 0 Or IDstrato >= parete.materiali.Count Then Exit Sub
        Dim m As clsMateriale = parete.materiali(IDstrato - 1).clone
        parete.materiali.RemoveAt(IDstrato - 1)
        parete.materiali.Insert(IDstrato, m)
        Dim st As Integer = IDstrato
        aggiornaDati()
        grdStrati_RowEnter(Nothing, New DataGridViewCellEventArgs(0, st + 1))
    End Sub

    Private Sub frmParete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        bLoading = False
    End Sub

    ''' <summary>
    ''' The box tagged "e" writes parete.Rse and any other sender writes parete.Rsi; unreadable text
    ''' is stored as 0 through Val.
    ''' </summary>
    Private Sub txtRs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRsi.TextChanged, txtRse.TextChanged
        If bLoading Then Exit Sub
        Dim t As TextBox = DirectCast(sender, TextBox)
        If t.Tag.ToString = "e" Then
            parete.Rse = Val(VirgPunto(t.Text))
        Else
            parete.Rsi = Val(VirgPunto(t.Text))
        End If
        aggiornaDati()
    End Sub
End Class
