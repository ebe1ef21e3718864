' Edits a glazing assembly held in a clsTrasp object, and keeps a catalog of panes in the vetri
' table reached through connUte. Clicking a row of grdSerr picks a pane or a gap by its position
' and opens the matching edit panel. That panel's buttons copy the typed values into trasp.
' aggGriglia then rebuilds the grid, and ContrGriglia recomputes U, tau and q once every layer has
' a thickness. On the catalog side, aggVetri loads rows into grdVetri, a click fills the pane edit
' boxes, and rows are saved or deleted, with IDvetro carrying the current catalog ID between those
' handlers.
Option Strict On
Option Explicit On

Imports it.zenvozo.base
Public Class frmVetri
    ''' <summary>
    ''' indVetro and indInterc are the 1-based positions of the pane or gap picked in grdSerr, and
    ''' are 0 when nothing is picked. IDvetro is the catalog ID last loaded, found or saved.
    ''' </summary>
    Private indVetro, indInterc, IDvetro As Integer
    ''' <summary>
    ''' Field initializers run before the constructor body, so the constructor can already read the
    ''' surface resistances of this fresh object. The Activated handler later replaces it with
    ''' finestra.trasp.
    ''' </summary>
    Private trasp As New clsTrasp
    ''' <summary>
    ''' Stays True until Load finishes; while it is set, the radio-button handlers return at once.
    ''' </summary>
    Private bLoading As Boolean = True
    Private Sub frmVetri_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        ' Hiding the form also raises VisibleChanged, so the hidden case is skipped.
        If Not Me.Visible Then Return
        ' trasp is reloaded on each activation, and aggiorna then pushes its values into the
        ' controls.
        trasp = finestra.trasp
        aggiorna()
    End Sub
    Private Sub aggGriglia()
        '
        ' La procedura aggGriglia aggiorna il report dei vetri  e delle intercapedini.
        '
        Dim ivetro, iIntGas As Integer
        With grdSerr
            ' The grid holds 2*nrVetri+1 rows: row 0 is the outer surface, odd rows are panes,
            ' even rows are the gaps between them, and the last row is the inner surface. With 3
            ' panes that makes 7 rows: panes at rows 1, 3 and 5, gaps at rows 2 and 4, and the
            ' inner surface at row 6.
            .Rows.Clear() : .Rows.Add(2 * trasp.nrVetri + 1)
            .Rows(0).HeaderCell.Value = "Superficie esterna"
            .Rows(0).Cells(1).Value = Format(trasp.Rse, "0.000")
            For ivetro = 1 To trasp.nrVetri
                .Rows(2 * ivetro - 1).HeaderCell.Value = trasp.vetro(ivetro).descr
                ' Thicknesses are kept in metres and shown in millimetres. Column 1 of a pane
                ' holds spess/lambda; for example, 0.006 m over a lambda of 1.0 shows as 6 mm with
                ' a value of 0.006.
                .Rows(2 * ivetro - 1).Cells(0).Value = Format(trasp.vetro(ivetro).spess * 1000#, "0")
                .Rows(2 * ivetro - 1).Cells(1).Value = Format(trasp.vetro(ivetro).spess / trasp.vetro(ivetro).lambda, "0.000")
                .Rows(2 * ivetro - 1).Cells(2).Value = Format(trasp.vetro(ivetro).tau, "0.00")
                .Rows(2 * ivetro - 1).Cells(3).Value = Format(trasp.vetro(ivetro).rho, "0.00")
            Next ivetro
            ' Gap k sits at row 2k, between panes k and k+1, so there is one gap fewer than panes;
            ' a single pane gives no gap rows.
            For iIntGas = 1 To trasp.nrVetri - 1
                .Rows(2 * iIntGas).HeaderCell.Value = trasp.intGas(iIntGas).descr
                .Rows(2 * iIntGas).Cells(0).Value = Format(trasp.intGas(iIntGas).spess * 1000#, "0")
                .Rows(2 * iIntGas).Cells(1).Value = Format(trasp.intGas(iIntGas).R, "0.000")
            Next iIntGas
            .Rows(2 * trasp.nrVetri).HeaderCell.Value = "Superficie interna"
            .Rows(2 * trasp.nrVetri).Cells(1).Value = Format(trasp.Rsi, "0.000")
        End With
        ' The totals are recomputed last, so the labels match the rows just rebuilt.
        ContrGriglia()
    End Sub
    ''' <summary>
    ''' Calls calcU only when every pane and gap row has a non-zero thickness in column 0. Otherwise
    ''' U, tau and q are blanked rather than left showing old values.
    ''' </summary>
    Private Sub ContrGriglia()
        Dim Ok As Boolean = True, i, ig As Integer
        With grdSerr
            ' Rows 1 to RowCount-2 skip the two surface rows, whose thickness cell is never
            ' filled; any layer with a thickness of 0 blocks the calculation.
            For i = 1 To .RowCount - 2
                If Val(.Rows(i).Cells(0).Value) = 0 Then Ok = False
            Next i
            If Ok Then
                trasp.calcU()
                txtUw.Text = Format(trasp.U, "0.000")
                lblTau.Text = Format(trasp.tau, "0.000")
                lblQ.Text = Format(trasp.q, "0.000")
                ' After calcU, only gas-filled gaps (IDgas > 0) have their resistance cell read
                ' again; gaps with a typed resistance keep the value already in the grid.
                For ig = 1 To trasp.nrVetri - 1
                    If trasp.intGas(ig).IDgas > 0 Then .Rows(2 * ig).Cells(1).Value = Format(trasp.intGas(ig).R, "0.000")
                Next ig

            Else
                txtUw.Text = "" : lblTau.Text = "" : lblQ.Text = ""
            End If
        End With

    End Sub
    ''' <summary>
    ''' Sizes the form to the main window and fills the catalog. Radio events raised before bLoading
    ''' is cleared at the end of this method are ignored by their handlers.
    ''' </summary>
    Private Sub frmVetri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = frmMainDalvovex.Width
        Me.Height = frmMainDalvovex.Height
        aggVetri()
        bLoading = False
    End Sub

    Private Sub txtIncl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIncl.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtIncl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIncl.TextChanged
        ' The valid range is 0 to 90 degrees. Out-of-range text only sets the error mark and
        ' leaves trasp.incl unchanged.
        If (Val(txtIncl.Text) > 90 Or Val(txtIncl.Text) < 0) Then
            errVetri.SetError(txtIncl, "Inserire un valore compreso tra 0° e 90° (orizzontale=0°, verticale=90°)")
        Else
            errVetri.SetError(txtIncl, "")
            ' The range check parses the raw text, while the stored value goes through VirgPunto
            ' first. The U box then shows trasp.U as it stands, since calcU is not called here.
            trasp.incl = Val(VirgPunto(txtIncl.Text))
            txtUw.Text = Format(trasp.U, "0.000")
        End If

    End Sub

    Private Sub rbtVetri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtVetri1.CheckedChanged, rbtVetri2.CheckedChanged, rbtVetri3.CheckedChanged
        Dim rbt As RadioButton
        If bLoading Then Exit Sub
        rbt = CType(sender, RadioButton)
        ' Both the button being unchecked and the one being checked raise this event. Only the
        ' checked one acts, and its Tag gives the pane count.
        If rbt.Checked Then
            trasp.nrVetri = CByte(rbt.Tag)
            aggGriglia()
        End If

    End Sub

    Private Sub rbtGas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtGasAria.CheckedChanged, rbtGasArgon.CheckedChanged, rbtGasSF6.CheckedChanged, rbtGasKrypton.CheckedChanged
        Dim rbt As RadioButton
        If bLoading Then Exit Sub
        ' A gap must be picked in grdSerr first; the Tag of the button that raised the event
        ' becomes the gap's gas ID.
        If indInterc < 1 Then
            MsgBox("Selezionare l'intercapedine")
        Else
            rbt = CType(sender, RadioButton)
            trasp.intGas(indInterc).IDgas = CInt(rbt.Tag)
            ' The resistance is shown and the add button enabled only once the gap has a
            ' thickness; otherwise focus moves to the thickness box.
            If trasp.intGas(indInterc).spess > 0 Then
                txtResInterc.Text = Format(trasp.intGas(indInterc).R, "0.000")
                btnAggInterc.Enabled = True
            Else
                txtResInterc.Text = ""
                btnAggInterc.Enabled = False
                txtSpessInterc.Focus()
            End If
        End If
    End Sub
    Private Sub grdSerr_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSerr.CellClick
        '
        'Apertura pannello Vetri, nascondendo quello delle intercapedini
        '
        If e.RowIndex < 0 Then Exit Sub
        ' Both selections are reset first, so a click on a surface row leaves nothing picked.
        indVetro = 0 : indInterc = 0
        If e.RowIndex = 0 Or e.RowIndex = grdSerr.RowCount - 1 Then 'Superficie esterna o interna
            fraVetri.Visible = False : pnlInterc.Visible = False
        ElseIf e.RowIndex Mod 2 = 0 Then       'Intercapedine
            fraVetri.Visible = False : pnlInterc.Visible = True
            ' Even row r is gap r/2; for example, row 4 is gap 2.
            indInterc = CInt(e.RowIndex / 2)
            ' indInterc is set before this line, so the thickness box's TextChanged handler,
            ' raised when the text changes, writes to the right gap instead of showing its
            ' warning.
            txtSpessInterc.Text = (trasp.intGas(indInterc).spess * 1000#).ToString
        Else          ' Vetro
            pnlInterc.Visible = False : fraVetri.Visible = True
            ' Odd row r is pane (r+1)/2; for example, row 3 is pane 2.
            indVetro = CInt((e.RowIndex + 1) / 2)
        End If
    End Sub

    ''' <summary>
    ''' Saves the pane in the edit boxes to the catalog. Every numeric field must be non-zero. An
    ''' existing description is overwritten under its old ID after confirmation, and a new
    ''' description takes the lowest free ID.
    ''' </summary>
    Private Sub cmdSalvaVetro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalvaVetro.Click
        Dim comm As New OleDb.OleDbCommand, sicuro As DialogResult, reader As OleDb.OleDbDataReader, i As Integer
        If txtDescrVetro.Text = "" Then
            MsgBox("Inserire descrizione", , "Salva vetro")
            txtDescrVetro.Focus()
            Exit Sub
        End If
        If Val(VirgPunto(txtSpessVetro.Text)) = 0 Then
            MsgBox("Inserire lo spessore", , "Salva vetro")
            txtSpessVetro.Focus()
            Exit Sub
        End If
        If Val(VirgPunto(txtLambda.Text)) = 0 Then
            MsgBox("Inserire la conduttività", , "Salva vetro")
            txtLambda.Focus()
            Exit Sub
        End If
        If Val(VirgPunto(txtEps.Text)) = 0 Then
            MsgBox("Inserire l'emissività", , "Salva vetro")
            txtEps.Focus()
            Exit Sub
        End If
        If Val(VirgPunto(txtTau.Text)) = 0 Then
            MsgBox("Inserire la trasparenza", , "Salva vetro")
            txtTau.Focus()
            Exit Sub
        End If
        If Val(VirgPunto(txtRho.Text)) = 0 Then
            MsgBox("Inserire la riflessione", , "Salva vetro")
            txtRho.Focus()
            Exit Sub
        End If
        comm.Connection = connUte
        ' The whole description is compared; an underscore or percent sign in it is plain text.
        comm.CommandText = "SELECT * FROM vetri WHERE descr = ?"
        comm.Parameters.AddWithValue("@descr", Trim(txtDescrVetro.Text))
        reader = comm.ExecuteReader()
        ' Clearing right after execution keeps this parameter from being sent along with the
        ' DELETE or INSERT that reuse the same command.
        comm.Parameters.Clear()
        If reader.HasRows Then  'Esiste
            sicuro = MessageBox.Show("Elemento già presente, sovrascrivere?", "Salva", MessageBoxButtons.YesNo)
            If sicuro = DialogResult.No Then
                reader.Close()
                Exit Sub
            Else
                ' The first matching row supplies the ID. The old row is deleted and then
                ' re-inserted with that same ID, so the entry keeps its place in the ID-ordered
                ' list.
                reader.Read()
                IDvetro = CInt(reader("ID"))
                ' An OleDbCommand cannot run another statement while its reader is open, so each
                ' reader is closed before the command is reused.
                reader.Close()
                comm.CommandText = "DELETE FROM vetri WHERE ID = " & CStr(IDvetro)
                comm.ExecuteNonQuery()
            End If
        Else  'Non esiste
            reader.Close()
            ' Walks the IDs in ascending order and stops at the first one that differs from its
            ' position. IDs 1, 2, 4 give 3; IDs 1, 2, 3 give 4; an empty table gives 1.
            comm.CommandText = "SELECT * FROM vetri ORDER BY ID"
            reader = comm.ExecuteReader()
            i = 1
            While reader.Read()
                If CInt(reader("ID")) <> i Then Exit While
                i = i + 1
            End While
            IDvetro = i
            reader.Close()
        End If
        ' The ID is written into the text, while the other values go as ? parameters. OleDb
        ' matches ? markers by order, not by name, so the AddWithValue calls must stay in column
        ' order.
        comm.CommandText = "INSERT INTO vetri (ID,descr,spess,lambda,eps,tau,rho) VALUES (" & CStr(IDvetro) & ", ?, ?, ?, ?, ?, ?)"
        comm.Parameters.AddWithValue("@descr", txtDescrVetro.Text)
        ' Thickness is typed in millimetres and stored in metres, so 4 becomes 0.004.
        comm.Parameters.AddWithValue("@spess", Val(VirgPunto(txtSpessVetro.Text)) / 1000#)
        comm.Parameters.AddWithValue("@lambda", Val(VirgPunto(txtLambda.Text)))
        comm.Parameters.AddWithValue("@eps", Val(VirgPunto(txtEps.Text)))
        comm.Parameters.AddWithValue("@tau", Val(VirgPunto(txtTau.Text)))
        comm.Parameters.AddWithValue("@rho", Val(VirgPunto(txtRho.Text)))
        comm.ExecuteNonQuery()
        aggVetri()
    End Sub

    ''' <summary>
    ''' Loads the clicked catalog row into the pane edit boxes, ready to be added to the assembly or
    ''' saved again, and enables deletion.
    ''' </summary>
    Private Sub grdVetri_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdVetri.CellClick
        Dim comm As New OleDb.OleDbCommand, reader As OleDb.OleDbDataReader
        If e.RowIndex < 0 Then Exit Sub
        ' aggVetri writes each row's ID into its header cell. A header with no value converts to 0
        ' and is dropped by the next check.
        IDvetro = CInt(grdVetri.Rows(e.RowIndex).HeaderCell.Value)
        If IDvetro < 1 Then Exit Sub
        comm.Connection = connUte
        comm.CommandText = "SELECT * FROM vetri WHERE ID = " & CStr(IDvetro)
        reader = comm.ExecuteReader()
        reader.Read()
        txtDescrVetro.Text = reader("descr").ToString
        ' The stored metres become millimetres in the box, matching the division by 1000 done by
        ' save and add.
        txtSpessVetro.Text = (Val(VirgPunto(reader("spess").ToString())) * 1000#).ToString
        txtLambda.Text = reader("lambda").ToString
        txtEps.Text = reader("eps").ToString
        txtTau.Text = reader("tau").ToString
        txtRho.Text = reader("rho").ToString
        reader.Close()
        btnElimVetro.Enabled = True
    End Sub

    ''' <summary>
    ''' Commits the picked gap to grdSerr: its thickness in millimetres, plus either its typed
    ''' resistance or, for a gas gap, an empty cell that ContrGriglia fills after calcU.
    ''' </summary>
    Private Sub cmdInterc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggInterc.Click
        If indInterc < 1 Then
            MsgBox("Selezionare le riga della tabella in cui inserire l'intercapedine")
            Exit Sub
        Else
            With grdSerr
                .Rows(2 * indInterc).Cells(0).Value = trasp.intGas(indInterc).spess * 1000#
                If trasp.intGas(indInterc).IDgas = 0 Then
                    ' A gap with a typed resistance is named after its position; for example, gap
                    ' 2 becomes Intercapedine 2.
                    trasp.intGas(indInterc).descr = "Intercapedine " & CStr(indInterc)
                    .Rows(2 * indInterc).Cells(1).Value = trasp.intGas(indInterc).R
                Else
                    .Rows(2 * indInterc).Cells(1).Value = ""
                End If
                .Rows(2 * indInterc).HeaderCell.Value = trasp.intGas(indInterc).descr
            End With
            pnlInterc.Visible = False
            ContrGriglia()
        End If
    End Sub

    Private Sub txtInterc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtResInterc.KeyPress, txtSpessInterc.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtResInterc_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtResInterc.KeyUp
        ' Typing a resistance by hand also hides the gas choices.
        trasp.intGas(indInterc).R = Val(VirgPunto(txtResInterc.Text))
        grpGas.Visible = False
    End Sub

    Private Sub txtResInterc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResInterc.TextChanged
        If indInterc < 1 Then
            MsgBox("Selezionare l'intercapedine")
        Else
            ' The typed text is read here: KeyUp stores it in R only after this handler.
            If Val(VirgPunto(txtResInterc.Text)) > 0 And trasp.intGas(indInterc).spess > 0 Then
                btnAggInterc.Enabled = True
            Else
                btnAggInterc.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the edit boxes into the pane picked in grdSerr and rebuilds the grid. Unlike the
    ''' catalog save, an empty description is accepted here.
    ''' </summary>
    Private Sub cmdAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAggiungi.Click
        If indVetro < 1 Then
            MsgBox("Selezionare le riga della tabella in cui inserire il vetro")
            Exit Sub
        ElseIf Val(VirgPunto(txtSpessVetro.Text)) = 0 Then
            MsgBox("Inserire spessore del vetro")
            Exit Sub
        ElseIf Val(VirgPunto(txtLambda.Text)) = 0 Then
            MsgBox("Inserire conduttività del vetro")
            Exit Sub
        ElseIf Val(VirgPunto(txtEps.Text)) = 0 Then
            MsgBox("Inserire emissività del vetro")
            Exit Sub
        ElseIf Val(VirgPunto(txtTau.Text)) = 0 Then
            MsgBox("Inserire il fattore di trasparenza del vetro")
            Exit Sub
        ElseIf Val(VirgPunto(txtRho.Text)) = 0 Then
            MsgBox("Inserire il fattore di riflessione del vetro")
            Exit Sub
        Else
            With trasp.vetro(indVetro)
                .descr = Trim(txtDescrVetro.Text)
                .spess = Val(VirgPunto(txtSpessVetro.Text)) / 1000#
                .lambda = Val(VirgPunto(txtLambda.Text))
                ' The emissivity box feeds the pane's epsEst.
                .epsEst = Val(VirgPunto(txtEps.Text))
                .tau = Val(VirgPunto(txtTau.Text))
                .rho = Val(VirgPunto(txtRho.Text))
            End With
            aggGriglia()
        End If

    End Sub

    Private Sub txtVetro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSpessVetro.KeyPress, txtLambda.KeyPress, txtEps.KeyPress, txtTau.KeyPress, txtRho.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        MdiParent = frmMainDalvovex
        colForm(Me)
        With grdSerr
            ' Until aggGriglia first rebuilds it, the grid shows only the two surface rows,
            ' holding unformatted resistances.
            .Rows.Add(2)
            .Rows(0).HeaderCell.Value = "Superficie esterna"
            .Rows(0).Cells(1).Value = trasp.Rse
            .Rows(1).HeaderCell.Value = "Superficie interna"
            .Rows(1).Cells(1).Value = trasp.Rsi
        End With
    End Sub

    Private Sub txtUw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUw.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtUw_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUw.KeyUp
        ' Typing into the U box writes the value straight into trasp.U, replacing the value shown
        ' after the last calculation.
        trasp.U = Val(VirgPunto(txtUw.Text))
    End Sub

    Private Sub txtUw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUw.TextChanged

    End Sub

    Private Sub grdSerr_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSerr.CellContentClick

    End Sub

    Private Sub txtSpessInterc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSpessInterc.TextChanged
        If indInterc < 1 Then
            MsgBox("Selezionare l'intercapedine")
        Else
            ' The gap thickness is stored in metres on every change. For a gas gap, calcU runs at
            ' once and the new resistance is shown with two decimals, while the grid uses three.
            trasp.intGas(indInterc).spess = Val(VirgPunto(txtSpessInterc.Text)) / 1000#
            If trasp.intGas(indInterc).IDgas > 0 Then
                trasp.calcU()
                txtResInterc.Text = Format(trasp.intGas(indInterc).R, "0.00")
                btnAggInterc.Enabled = True
            Else
                btnAggInterc.Enabled = False
            End If
        End If
    End Sub

    Private Sub grdVetri_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdVetri.CellContentClick

    End Sub

    ''' <summary>
    ''' Switches a gap between a typed resistance (Tag 1) and a gas choice. Both panels are hidden
    ''' first, then the matching one is shown.
    ''' </summary>
    Private Sub rbtRes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtInsRes.CheckedChanged, rbtCalcRes.CheckedChanged
        Dim rbt As RadioButton, rbtG As RadioButton

        If bLoading Then Exit Sub
        rbt = CType(sender, RadioButton)
        pnlResInterc.Visible = False : grpGas.Visible = False
        If CInt(rbt.Tag) = 1 Then
            pnlResInterc.Visible = True
            ' Unchecking a gas button raises rbtGas_CheckedChanged, which writes that button's Tag
            ' into IDgas, so IDgas is reset to 0 only after this loop.
            For Each rbtG In grpGas.Controls
                rbtG.Checked = False
            Next
            trasp.intGas(indInterc).IDgas = 0
            trasp.intGas(indInterc).R = Val(VirgPunto(txtResInterc.Text))
        Else
            grpGas.Visible = True
        End If
        ' The add button needs a thickness plus either a resistance or a gas; for example, 12 mm
        ' with a gas button chosen enables it.
        If (trasp.intGas(indInterc).R > 0 Or trasp.intGas(indInterc).IDgas > 0) And trasp.intGas(indInterc).spess > 0 Then
            btnAggInterc.Enabled = True
        Else
            btnAggInterc.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Deletes the catalog row whose ID was last loaded, found or saved, after confirming by its
    ''' description, and then reloads the catalog grid.
    ''' </summary>
    Private Sub btnElimVetro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimVetro.Click
        Dim comm As New OleDb.OleDbCommand, reader As OleDb.OleDbDataReader, risposta As MsgBoxResult
        If IDvetro = 0 Then
            MsgBox("Selezionare il vetro da eliminare", , "Elimina vetro")
            Exit Sub
        Else
            comm.Connection = connUte
            comm.CommandText = "SELECT * FROM vetri WHERE ID = " & CStr(IDvetro)
            reader = comm.ExecuteReader()
            If Not reader.IsClosed Then
                reader.Read()
                risposta = MsgBox("Eliminare " & reader("descr").ToString() & "?", MsgBoxStyle.YesNo, "Elimina vetro")
                reader.Close()
                If risposta = MsgBoxResult.No Then Exit Sub
                comm.CommandText = "DELETE FROM vetri WHERE ID = " & CStr(IDvetro)
                comm.ExecuteNonQuery()
            End If
        End If
        aggVetri()
    End Sub
    ''' <summary>
    ''' Rebuilds grdVetri from the whole vetri table in ID order. Each ID goes into the row header,
    ''' where grdVetri_CellClick reads it back, and thickness is shown in millimetres.
    ''' </summary>
    Private Sub aggVetri()
        Dim comm As New OleDb.OleDbCommand, reader As OleDb.OleDbDataReader, i As Integer
        comm.Connection = connUte
        comm.CommandText = "SELECT * FROM vetri ORDER BY ID"
        reader = comm.ExecuteReader()
        With grdVetri
            .Rows.Clear() : i = 0
            While reader.Read()
                .Rows.Add()
                .Rows(i).HeaderCell.Value = reader("ID").ToString
                .Rows(i).Cells(0).Value = reader("descr")
                .Rows(i).Cells(1).Value = Format(Val(VirgPunto(reader("spess").ToString)) * 1000#, "0")
                .Rows(i).Cells(2).Value = Format(reader("lambda"), "0.00")
                .Rows(i).Cells(3).Value = Format(reader("eps"), "0.000")
                .Rows(i).Cells(4).Value = Format(reader("tau"), "0.00")
                .Rows(i).Cells(5).Value = Format(reader("rho"), "0.00")
                i = i + 1
            End While
        End With
        reader.Close()
    End Sub
    ''' <summary>
    ''' Pushes trasp into the controls: the pane-count button that matches nrVetri, the inclination
    ''' text and the grid.
    ''' </summary>
    Private Sub aggiorna()
        Dim rbt As RadioButton
        ' Every button is cleared first, so checking the matching one always raises
        ' CheckedChanged; once loading is over, that event sets nrVetri from the button's Tag and
        ' rebuilds the grid. A count outside 1 to 3 leaves no button checked.
        For Each rbt In grpNrVetri.Controls
            rbt.Checked = False
        Next
        Select Case trasp.nrVetri
            Case 1
                rbtVetri1.Checked = True
            Case 2
                rbtVetri2.Checked = True
            Case 3
                rbtVetri3.Checked = True
        End Select
        ' When the text differs, this assignment runs txtIncl_TextChanged, which checks the range
        ' and stores the value back into trasp.incl.
        txtIncl.Text = trasp.incl.ToString()
        aggGriglia()
    End Sub
End Class
