' Edits the layer stack of the panel object `pann`, which is shared with `finestra.pann`. Picking
' a category fills `grdMat` from one of two OleDb connections, chosen by `chkUte`. Clicking a
' material sets `IDmat` and a default thickness. `btnAgg` then inserts, appends or overwrites a
' layer, or only sets the outer-surface type. Every change ends in `aggiornaDati`, which rebuilds
' the layer grid, runs `pann.calcTot`, shows the totals and redraws the section through `grafico`.
' `cat` and `IDmat` carry the current selection between these handlers.
Imports System.Data.OleDb
Imports EvsaLin.modFin

Public Class frmPannello
    ''' <summary>
    ''' Three-letter category code taken from the combo item. Every query filters on it, and "INA"
    ''' or "MUR" select special branches in `btnAgg`.
    ''' </summary>
    Dim cat As String
    ''' <summary>
    ''' The `ind` value of the chosen material; 0 means nothing is chosen. It is reset whenever the
    ''' category or the archive changes, because indices belong to one category of one database.
    ''' </summary>
    Dim IDmat As Integer
    Dim IDsupEst As Integer
    ''' <summary>
    ''' Taken from `finestra.pann` in the constructor and again on each activation, so layers edited
    ''' here belong to that shared object.
    ''' </summary>
    Dim pann As it.anit.base.clsParete
    ''' <summary>
    ''' Specific heat read from the database is multiplied by this, the number of joules in a
    ''' kilocalorie.
    ''' </summary>
    Private Const Cal_J As Double = 4184

#Region "Selezione materiale"
    Private Sub cboCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCat.SelectedIndexChanged
        If cboCat.SelectedIndex < 0 Then Exit Sub

        IDmat = 0
        ' Only the first three characters of the item text are kept; for example an item starting
        ' "INA" gives cat = "INA".
        cat = Microsoft.VisualBasic.Left(cboCat.SelectedItem.ToString, 3)
        caricaMat()

        ' The emissivity inputs matter only for "INA" layers, which are the only ones that read
        ' them in `btnAgg`.
        If cat = "INA" Then
            grpEps.Visible = True
        Else
            grpEps.Visible = False
        End If
    End Sub

    Private Sub caricaMat()
        If cat = "" Then Exit Sub

        ' OleDb parameters are positional, so the `AddWithValue` calls must follow the order of
        ' the `?` marks; their names are not used for matching.
        Dim selString As String = "SELECT * FROM materiali WHERE cat = ? ORDER BY ind"
        Dim myCmd As New Data.OleDb.OleDbCommand
        myCmd.CommandText = selString
        myCmd.Parameters.AddWithValue("cat", cat)
        If chkUte.Checked Then
            myCmd.Connection = connUte
        Else
            myCmd.Connection = connDalvovex
        End If
        Dim myReader As Data.OleDb.OleDbDataReader
        ' `ExecuteReader` needs the chosen connection already open; this form never opens or
        ' closes it.
        myReader = myCmd.ExecuteReader()
        If Not myReader.IsClosed Then
            With grdMat
                .Rows.Clear()
                Dim i As Integer = 0

                While myReader.Read()
                    ' The grid was just cleared, so the row added on each pass is always at index
                    ' i.
                    .Rows.Add()
                    ' The header cell keeps the record's `ind`, which `grdMat_CellClick` reads
                    ' back as `IDmat`.
                    .Rows(i).HeaderCell.Value = myReader("Ind").ToString
                    .Rows(i).Cells(0).Value = myReader("nome")
                    .Rows(i).Cells(1).Value = myReader("rho")
                    .Rows(i).Cells(2).Value = myReader("lambda")
                    i += 1
                End While
            End With
            myReader.Close()
        End If
    End Sub

    Private Sub txtEpsEst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEpsEst.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtEpsInt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEpsInt.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtSpess_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSpess.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub grdMat_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMat.CellClick
        Dim selString As String
        Dim myCmd As New OleDbCommand

        If e.RowIndex < 0 Then Exit Sub

        ' The header value written by `caricaMat` identifies the record together with the current
        ' `cat`.
        IDmat = CInt(grdMat.Rows(e.RowIndex).HeaderCell.Value)
        selString = "SELECT * FROM materiali WHERE cat = ? AND ind = ?"
        myCmd.CommandText = selString
        myCmd.Parameters.AddWithValue("cat", cat)
        myCmd.Parameters.AddWithValue("ind", IDmat)
        If chkUte.Checked Then
            myCmd.Connection = connUte
        Else
            myCmd.Connection = connDalvovex
        End If

        Dim myReader As OleDbDataReader
        myReader = myCmd.ExecuteReader()

        ' The record is expected to exist, because the row was loaded from the same category and
        ' connection.
        myReader.Read()
        ' Only a default thickness is taken here; the other properties are read again when
        ' `btnAgg` adds the layer.
        txtSpess.Text = myReader("spessore").ToString
        myReader.Close()
    End Sub

    Private Sub btnAgg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgg.Click
        Dim myCmd As New OleDbCommand
        Dim myReader As OleDbDataReader
        Dim selString As String
        Dim mat As it.anit.base.clsMateriale
        Dim pos As Integer

        If IDmat = 0 Then
            MsgBox("Selezionare il materiale")
            Exit Sub
        Else
            ' For "INA" with ind 3, no layer is added; the panel's outer surface becomes case 2 of
            ' `bSupE`, shown in `aggiornaDati` as a strongly ventilated air chamber. Emissivities
            ' are checked only for the other "INA" materials.
            If cat = "INA" Then
                If IDmat = 3 Then
                    pann.bSupE = 2
                    IDsupEst = 2
                    aggiornaDati()
                    Exit Sub
                ElseIf Val(VirgPunto(txtEpsEst.Text)) <= 0 Or Val(VirgPunto(txtEpsEst.Text)) > 1 Then
                    MsgBox("L'emissività deve essere maggiore di 0 e minore di 1")
                    txtEpsEst.Focus()
                    Exit Sub
                ElseIf Val(VirgPunto(txtEpsInt.Text)) <= 0 Or Val(VirgPunto(txtEpsInt.Text)) > 1 Then
                    MsgBox("L'emissività deve essere maggiore di 0 e minore di 1")
                    txtEpsInt.Focus()
                    Exit Sub
                End If
            End If
        End If
        ' "MUR" with ind 97 likewise adds no layer; it sets outer-surface case 1, shown as a
        ' discontinuous roof covering.
        If cat = "MUR" And IDmat = 97 Then
            pann.bSupE = 1
            IDsupEst = 1
            aggiornaDati()
            Exit Sub
        ElseIf Val(VirgPunto(txtSpess.Text)) = 0 Then
            MsgBox("Inserire spessore")
            txtSpess.Focus()
            Exit Sub
        End If
        ' `updNr` holds a 1-based layer position, and `aggiornaDati` leaves it at Count + 1, the
        ' append position.
        pos = updNr.Value
        If pos < 1 Then
            MsgBox("Inserire posizione")
            updNr.Focus()
            Exit Sub
        End If

        ' Insert mode always builds a new material. Replace mode targets the layer at `pos` when
        ' it exists, and the assignments below write its fields.
        If rbtIns.Checked = True Then
            mat = New it.anit.base.clsMateriale
        Else
            If pos <= pann.materiali.Count Then
                mat = pann.materiali.Item(pos - 1)
            Else
                mat = New it.anit.base.clsMateriale
            End If
        End If
        selString = "SELECT * FROM materiali WHERE cat = ? AND ind = ?"
        If chkUte.Checked Then
            myCmd.Connection = connUte
            ' `bUte = 1` marks a layer from the user archive; the grid shows it in blue and
            ' `grafico` hatches it.
            mat.bUte = 1
        Else
            myCmd.Connection = connDalvovex
            mat.bUte = 0
        End If
        myCmd.CommandText = selString
        myCmd.Parameters.AddWithValue("cat", cat)
        myCmd.Parameters.AddWithValue("ind", IDmat)
        myReader = myCmd.ExecuteReader()
        myReader.Read()
        mat.cat = cat
        mat.descr = myReader("nome").ToString
        mat.spess = Val(VirgPunto(txtSpess.Text))
        mat.rho = Val(VirgPunto(myReader("rho").ToString))
        mat.C = Val(VirgPunto(myReader("C").ToString)) * Cal_J
        mat.mU = Val(VirgPunto(myReader("mU").ToString))
        ' Air layers take the panel's current orientation and the two emissivities, and ind 2
        ' marks them ventilated. Other categories take their conductivity `lambda` instead.
        If mat.cat = "INA" Then
            mat.orient = pann.orient
            mat.epsEst = Val(VirgPunto(txtEpsEst.Text))
            mat.epsInt = Val(VirgPunto(txtEpsInt.Text))
            If CInt(myReader.Item("Ind")) = 2 Then
                mat.vent = 1
            Else
                mat.vent = 0
            End If
        Else
            mat.lambda = Val(VirgPunto(myReader("lambda").ToString))
        End If
        myReader.Close()
        ' Only insert mode adds to the list. A position past the end appends; otherwise the layer
        ' goes in at `pos` and later layers move down one place. For example, pos 2 with 3 layers
        ' makes the new layer the second of 4.
        If rbtIns.Checked Then
            If pos > pann.materiali.Count Then
                pann.materiali.Add(mat)
            Else
                pann.materiali.Insert(pos - 1, mat)
            End If
        End If
        aggiornaDati()
    End Sub

    Public Sub aggiornaDati()
        Dim i As Integer
        Dim col As Color
        Dim mat As it.anit.base.clsMateriale

        With grdStrati
            .Rows.Clear()
            ' Row 0 is the outer surface, rows 1 to Count are the layers in list order, and the
            ' last row is the inner surface. For example, 3 layers give 5 rows, with the inner
            ' surface at row 4.
            For i = 1 To pann.materiali.Count + 2
                .Rows.Add()
            Next

            i = 1
            For Each mat In pann.materiali
                col = modConst.colore(mat.cat)
                .Rows(i).HeaderCell.Value = i.ToString
                .Rows(i).Cells(0).Style.BackColor = col
                .Rows(i).Cells(0).Value = mat.cat
                If mat.bUte = 1 Then
                    .Rows(i).Cells(1).Style.ForeColor = Color.Blue
                Else
                    .Rows(i).Cells(1).Style.ForeColor = Color.Black
                End If
                .Rows(i).Cells(1).Value = mat.descr
                .Rows(i).Cells(2).Value = Format(mat.rho, "0")
                .Rows(i).Cells(3).Value = Format(mat.lambda, "0.000")
                .Rows(i).Cells(4).Value = Format(mat.spess, "0.000")
                .Rows(i).Cells(5).Value = Format(mat.massaSup, "0.0")
                .Rows(i).Cells(6).Value = Format(mat.Res, "0.00")
                i += 1
            Next
            ' The caption of the outer-surface row depends on `bSupE`, which `btnAgg` sets to 1 or
            ' 2 for the special materials.
            Select Case pann.bSupE
                Case 0
                    .Rows(0).Cells(1).Value = "Superficie esterna"
                Case 1
                    .Rows(0).Cells(1).Value = "Copertura discontinua"
                Case 2
                    .Rows(0).Cells(1).Value = "Camera d'aria fortemente ventilata"
                Case 3
                    .Rows(0).Cells(1).Value = "Superficie interna"
            End Select
            .Rows(0).Cells(6).Value = pann.Rse
            .Rows(.Rows.Count - 1).Cells(1).Value = "Superficie interna"
            .Rows(.Rows.Count - 1).Cells(6).Value = pann.Rsi
        End With
        ' Totals and U are recomputed after the grid is filled. `grafico` divides by `pann.spess`,
        ' so it must come after this call.
        pann.calcTot()
        lblSpess.Text = Format(pann.spess, "0.000")
        lblMassaSup.Text = Format(pann.massaSup, "0.00")
        txtU.Text = Format(pann.U, "0.000")
        grafico()
        ' Points the position selector at the next free slot, so by default the next layer is
        ' appended.
        updNr.Value = pann.materiali.Count + 1
    End Sub

    Public Sub grafico()
        Dim bmp As New Bitmap(200, 200)
        Dim grf As System.Drawing.Graphics
        grf = System.Drawing.Graphics.FromImage(bmp)
        Dim i As Integer, mat As it.anit.base.clsMateriale
        Dim spess As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim L As Integer

        Dim col As Color
        Dim br1 As System.Drawing.SolidBrush
        Dim br2 As Drawing2D.HatchBrush
        Dim font1 As New Font("MS Sans Serif", 10)

        ' The previous image is disposed before being replaced, so repeated redraws do not keep
        ' old bitmaps.
        If picGraf.Image IsNot Nothing Then picGraf.Image.Dispose()
        picGraf.Image = Nothing
        With pann.materiali
            ' With no layers, the picture stays empty and every drawing object is released before
            ' leaving.
            If .Count = 0 Then grf.Dispose() : bmp.Dispose() : font1.Dispose() : Exit Sub

            grf.FillRectangle(Brushes.White, 0, 0, 200, 200)
            ' The drawing area is the 170-pixel square from 10 to 180; labels go in the strip from
            ' 180 to 200.
            grf.DrawRectangle(System.Drawing.Pens.Black, 10, 10, 170, 170)

            X = 10
            Y = 10
            L = 170
            For i = 1 To .Count
                mat = .Item(i - 1)
                col = colore(mat.cat)
                br1 = New SolidBrush(col)
                br2 = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, col)
                ' Each layer's share of the 170-pixel drawing side, rounded to an Integer; for
                ' example 0.1 m in a 0.4 m panel gives 42.5, stored as 42. pann.spess comes from
                ' calcTot, so aggiornaDati must run calcTot before grafico.
                spess = mat.spess * 170 / pann.spess
                ' `X` advances by each layer's thickness. Orientation 0 stacks layers downward
                ' from the top, 1 places them left to right, and any other value stacks them
                ' upward from the bottom edge at 180.
                Select Case pann.orient
                    Case 0
                        If mat.bUte = 1 Then
                            grf.FillRectangle(br2, Y, X, L, spess)
                        Else
                            grf.FillRectangle(br1, Y, X, L, spess)
                        End If
                        grf.DrawRectangle(System.Drawing.Pens.Black, Y, X, L, spess)
                        grf.DrawString(i.ToString, font1, Brushes.Black, 180, X + spess / 2)
                    Case 1
                        If mat.bUte = 1 Then
                            grf.FillRectangle(br2, X, Y, spess, L)
                        Else
                            grf.FillRectangle(br1, X, Y, spess, L)
                        End If
                        grf.DrawRectangle(System.Drawing.Pens.Black, X, Y, spess, L)
                        grf.DrawString(i.ToString, font1, Brushes.Black, X + spess / 2, 180)
                    Case Else
                        If mat.bUte = 1 Then
                            ' The top edge is 190 − X − spess. For the first layer, with spess 42,
                            ' that is 190 − 10 − 42 = 138, so the layer fills 138 to 180.
                            grf.FillRectangle(br2, Y, 190 - X - spess, L, spess)
                        Else
                            grf.FillRectangle(br1, Y, 190 - X - spess, L, spess)
                        End If
                        grf.DrawRectangle(System.Drawing.Pens.Black, Y, 190 - X - spess, L, spess)
                        grf.DrawString(i.ToString, font1, Brushes.Black, 180, 190 - (X + spess / 2))
                End Select
                br1.Dispose()
                br2.Dispose()
                X = X + spess
            Next
        End With
        grf.Flush()
        ' A clone is assigned so `bmp` can be disposed right away.
        picGraf.Image = bmp.Clone

        grf.Dispose()
        bmp.Dispose()
        font1.Dispose()
    End Sub

    Private Sub rbtOr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim o As RadioButton = sender
        Dim mat As it.anit.base.clsMateriale

        ' Each orientation radio button carries its orientation number in `Tag`. Existing air
        ' layers are updated to match, because their `orient` was copied when they were added.
        pann.orient = CInt(o.Tag)
        For Each mat In pann.materiali
            If mat.cat = "INA" Then
                mat.orient = pann.orient
            End If
        Next
        aggiornaDati()
    End Sub

#End Region

#Region "Strati"
    Private Sub grdStrati_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdStrati.CellClick
        ' Row 0 is the outer surface and is ignored. For the other rows, the row index equals the
        ' layer position; the inner-surface row gives Count + 1, the append position.
        If e.RowIndex > 0 Then
            updNr.Value = e.RowIndex
        End If
    End Sub

    Private Sub btnElim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElim.Click
        Dim num As Integer = updNr.Value
        Dim ris As MsgBoxResult

        ' Only an existing layer position, from 1 to Count, can be removed.
        If num < 1 Or num > pann.materiali.Count Then
            MsgBox("Selezionare lo strato da eliminare")
            Exit Sub
        End If
        ris = MsgBox("Eliminare " & pann.materiali.Item(num - 1).descr & "?", MsgBoxStyle.YesNo)
        If ris = MsgBoxResult.No Then
            Exit Sub
        End If
        pann.materiali.RemoveAt(num - 1)
        aggiornaDati()
    End Sub

#End Region

#Region "Archivio utente"
    Private Sub chkUte_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUte.CheckedChanged
        ' Indices differ between archives, so any selection is cleared and the list is reloaded
        ' from the other connection.
        IDmat = 0
        caricaMat()
    End Sub

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        MdiParent = My.Forms.frmMainDalvovex
        colForm(Me)
        pann = finestra.pann
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Private Sub frmParete_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated, MyBase.VisibleChanged
        ' The handler also runs when the form is hidden; it returns then. When visible, it takes
        ' `pann` again from `finestra` and refreshes, so changes made elsewhere are shown.
        If Not Me.Visible Then Return
        pann = finestra.pann
        aggiornaDati()
    End Sub

    Private Sub btnArch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArch.Click
        My.Forms.frmArch.ShowDialog()
    End Sub

#End Region


#Region "Trasmittanza"
    Private Sub txtU_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtU.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtU_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtU.KeyUp
        ' A typed U is written into `pann` as the user types, while `aggiornaDati` rewrites `txtU`
        ' from the computed value on each refresh.
        pann.U = Val(VirgPunto(txtU.Text))
    End Sub
    Private Sub txtU_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtU.TextChanged
        ' The resistance shown is 1/U of the text, which KeyUp stores in pann only afterwards; it is
        ' left blank when U is not positive to avoid dividing by zero.
        If Val(VirgPunto(txtU.Text)) > 0 Then
            lblRes.Text = Format(1 / Val(VirgPunto(txtU.Text)), "0.00")
        Else
            lblRes.Text = ""
        End If
    End Sub
#End Region

End Class
