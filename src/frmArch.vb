' Edits the materiali table reached through modPan.connUte: a category combo filters a grid,
' clicking a row loads that record into text boxes, and the boxes can be saved back or the row
' deleted. Each text box's TextChanged handler writes its parsed value into the shared mat object.
' Loading a row, clearing the fields and typing therefore all end up in mat, and saving validates
' and writes mat rather than reading the boxes. Rows are identified by category plus ind, a
' per-category counter that save and delete keep running from 1 upward.
Imports System.Data.OleDb

Public Class frmArch
    ''' <summary>
    ''' The material being edited; the text box handlers fill it and btnSalva_Click validates and
    ''' writes it, so it always reflects the last values that reached the boxes.
    ''' </summary>
    Private mat As New it.anit.base.clsMateriale
    ''' <summary>
    ''' Divisor between the J/kg K box and mat.C: typing 1000 in txtCJ stores 1000 / 4184, about
    ''' 0.239.
    ''' </summary>
    Private Const Cal_J As Double = 4184
    ''' <summary>
    ''' ind of the selected row within its category; 0 means nothing is selected, which blocks
    ''' deletion.
    ''' </summary>
    Private IDmat As Integer
    ''' <summary>
    ''' Category filter from the combo; "" means all categories, and in that view mat.cat is taken
    ''' from the clicked row instead.
    ''' </summary>
    Private cat As String

    ''' <summary>
    ''' Empties every TextBox in grpMat, including those one level down inside Panels. Each cleared
    ''' box fires its TextChanged handler, so the matching fields of mat drop to zero or "" as well.
    ''' </summary>
    Private Sub pulisciCampi()
        Dim ctrl As Control
        Dim ctr As Control
        For Each ctrl In grpMat.Controls
            If ctrl.GetType.Name = "TextBox" Then ctrl.Text = ""
            If ctrl.GetType.Name = "Panel" Then
                For Each ctr In ctrl.Controls
                    If ctr.GetType.Name = "TextBox" Then ctr.Text = ""
                Next
            End If
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        frmParete.chkUte.Checked = True
        ' Offset by one because index 0 of this combo is the all-categories entry.
        frmParete.cboCat.SelectedIndex = cboCat.SelectedIndex - 1
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the clicked row into the boxes, and through their handlers into mat. The row is found
    ''' by the ind that caricaMat stores in the row header.
    ''' </summary>
    Private Sub grdMat_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMat.CellClick
        Dim cmd As New OleDbCommand
        Dim recSet As OleDb.OleDbDataReader
        On Error Resume Next
        If e.RowIndex < 0 Then
            btnElim.Enabled = False
            Exit Sub
        End If
        IDmat = grdMat.Rows(e.RowIndex).HeaderCell.Value
        If IDmat < 1 Then Exit Sub
        ' In the all-categories view the row's own category, from column 0, is needed to find it,
        ' because ind repeats across categories.
        If cat = "" Then
            mat.cat = grdMat.Rows(e.RowIndex).Cells(0).Value.ToString
        Else
            mat.cat = cat
        End If
        cmd.Connection = modPan.connUte
        cmd.CommandText = "SELECT * FROM materiali WHERE cat=? AND ind = " & IDmat
        cmd.Parameters.AddWithValue("@cat", mat.cat)
        recSet = cmd.ExecuteReader
        If recSet.HasRows = False Then
            IDmat = 0
            recSet.Close()
            Exit Sub
        End If
        recSet.Read()
        txtDescr.Text = recSet("nome").ToString
        ' Zero or empty thickness, surface mass, density, R and conductivity are shown as blank
        ' boxes rather than as 0.
        If Val(VirgPunto(recSet("spessore").ToString)) > 0 Then
            txtSpess.Text = Format(recSet("spessore"), "0.000")
        Else
            txtSpess.Text = ""
        End If
        If Val(VirgPunto(recSet("massaSup").ToString)) > 0 Then
            txtMassaSup.Text = Format(recSet("massaSup"), "0")
        Else
            txtMassaSup.Text = ""
        End If

        If Val(VirgPunto(recSet("rho").ToString)) > 0 Then
            txtRho.Text = Format(recSet("rho"), "0")
        Else
            txtRho.Text = ""
        End If

        If Val(VirgPunto(recSet("R").ToString)) > 0 Then
            txtR.Text = Format(recSet("R"), "0.0000")
        Else
            txtR.Text = ""
        End If

        If Val(VirgPunto(recSet("lambda").ToString)) > 0 Then
            txtLambda.Text = Format(recSet("lambda"), "0.0000")
        Else
            txtLambda.Text = ""
        End If

        ' Each assignment fires the box's TextChanged handler when the text changes, so mat is
        ' filled in this order. The density and conductivity handlers run after those of
        ' thickness, surface mass and R and overwrite the values those derived.
        txtMu.Text = Format(recSet("mu"), "0.0")
        ' The J/kg K box is cleared first: its handler sets C from it.
        txtCJ.Text = ""
        txtC.Text = Format(recSet("C"), "0.000")
        ' The conversion data has no box of its own, so it is copied into mat directly.
        With mat.convLambda
            .lambdaD = recSet("lambdaD")
            .Tprog = recSet("Tprog")
            .tipo = recSet("tipo")
            .fT = recSet("fT")
        End With
        recSet.Close()
        btnElim.Enabled = True
    End Sub

    Private Sub txtDescr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescr.TextChanged
        mat.descr = Trim(txtDescr.Text)
    End Sub

    ''' <summary>
    ''' Each keystroke is replaced by whatever Reali returns for it; the other numeric boxes use the
    ''' same filter.
    ''' </summary>
    Private Sub txtSpess_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSpess.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtSpess_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSpess.TextChanged
        mat.spess = Val(VirgPunto(txtSpess.Text))
        ' For MUR and SOL, density and conductivity are derived from thickness. For example,
        ' thickness 0.25 with surface mass 250 gives rho 1000, and R 0.5 gives lambda 0.25 / 0.5 =
        ' 0.5.
        If mat.spess > 0 And (mat.cat = "SOL" Or mat.cat = "MUR") Then
            mat.rho = Val(VirgPunto(txtMassaSup.Text)) / mat.spess
            mat.lambda = mat.spess / Val(VirgPunto(txtR.Text))
        End If
    End Sub

    Private Sub txtMassaSup_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMassaSup.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtMassaSup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMassaSup.TextChanged
        ' Only recomputes density once a positive thickness is known, which avoids dividing by
        ' zero.
        If mat.spess > 0 Then mat.rho = Val(VirgPunto(txtMassaSup.Text)) / mat.spess
    End Sub

    Private Sub txtRho_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRho.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtRho_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRho.TextChanged
        mat.rho = Val(VirgPunto(txtRho.Text))
    End Sub

    Private Sub txtR_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtR.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtR.TextChanged
        ' A zero or empty R leaves lambda unchanged instead of dividing by zero.
        If Val(VirgPunto(txtR.Text)) > 0 Then
            mat.lambda = mat.spess / Val(VirgPunto(txtR.Text))
        End If
    End Sub

    Private Sub txtLambda_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLambda.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtLambda_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLambda.TextChanged
        mat.lambda = Val(VirgPunto(txtLambda.Text))
    End Sub

    Private Sub txtMu_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMu.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtMu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMu.TextChanged
        mat.mu = Val(VirgPunto(txtMu.Text))
    End Sub

    Private Sub txtC_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtC.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtC.TextChanged
        mat.C = Val(VirgPunto(txtC.Text))
    End Sub

    Private Sub txtCJ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCJ.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtCJ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCJ.TextChanged
        mat.C = Val(VirgPunto(txtCJ.Text)) / Cal_J
    End Sub

    ''' <summary>
    ''' Validates mat, then writes it as a new row or over an existing row with the same category
    ''' and name. The grid is then reloaded and the boxes cleared.
    ''' </summary>
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Dim cmd As New OleDbCommand
        Dim recSet As OleDb.OleDbDataReader

        ' mat.cat is still "" in the all-categories view when no row has been clicked.
        If mat.cat = "" Then
            MsgBox("Selezionare il tipo di materiale")
            cboCat.Focus()
            Exit Sub
        End If
        If mat.descr = "" Then
            MsgBox("Inserire la descrizione del materiale")
            txtDescr.Focus()
            Exit Sub
        End If
        ' MUR and SOL are checked on surface mass, resistance and thickness; the other categories
        ' on density and conductivity. Every category needs mu and C.
        If mat.cat = "MUR" Or mat.cat = "SOL" Then
            If mat.massaSup = 0 Then
                MsgBox("Inserire la massa superficiale del materiale")
                txtMassaSup.Focus()
                Exit Sub
            End If
            If mat.Res = 0 Then
                MsgBox("Inserire la resistenza del materiale")
                txtR.Focus()
                Exit Sub
            End If
            If mat.spess = 0 Then
                MsgBox("Inserire lo spessore del materiale")
                txtSpess.Focus()
                Exit Sub
            End If
        Else
            If mat.rho = 0 Then
                MsgBox("Inserire la densità del materiale")
                txtRho.Focus()
                Exit Sub
            End If
            If mat.lambda = 0 Then
                MsgBox("Inserire la conduttività del materiale")
                txtLambda.Focus()
                Exit Sub
            End If
        End If
        If mat.mu = 0 Then
            MsgBox("Inserire il fattore di resistenza al vapore del materiale")
            txtMu.Focus()
            Exit Sub
        End If
        If mat.C = 0 Then
            MsgBox("Inserire il calore specifico del materiale")
            txtC.Focus()
            Exit Sub
        End If
        cmd.Connection = modPan.connUte
        cmd.CommandText = "SELECT * FROM materiali WHERE cat=? AND nome = ?"
        cmd.Parameters.AddWithValue("@cat", mat.cat)
        cmd.Parameters.AddWithValue("@nome", mat.descr)
        recSet = cmd.ExecuteReader
        ' A match on category and name is treated as the same material. Its ind is kept and its
        ' row deleted so that the INSERT below can recreate it.
        If recSet.HasRows Then
            If MsgBox("Materiale presente in archivio. Sovrascrivere?", vbYesNo, "Salva") = vbNo Then
                recSet.Close()
                Exit Sub
            Else
                recSet.Read()
                IDmat = recSet("ind")
                recSet.Close()
                cmd.CommandText = "DELETE FROM materiali WHERE cat=? AND ind = " & IDmat
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@cat", mat.cat)
                cmd.ExecuteNonQuery()
            End If
        Else
            recSet.Close()
            cmd.CommandText = "SELECT * FROM materiali WHERE cat=?"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@cat", mat.cat)
            recSet = cmd.ExecuteReader
            ' A new material takes the next ind after the rows already in its category: with 3
            ' rows it gets 4.
            IDmat = 1
            Do While recSet.Read
                IDmat = IDmat + 1
            Loop
            recSet.Close()
        End If
        With mat
            ' Category and name go in as parameters; the numbers are written into the SQL text
            ' after passing through VirgPunto.
            cmd.CommandText = "INSERT INTO materiali (ind,cat,nome,spessore,massaSup,rho,R,lambda,mu,C)" & _
                " VALUES (" & IDmat & ",?, ?," & VirgPunto(.spess.ToString) & "," & _
                VirgPunto(.massaSup.ToString) & "," & VirgPunto(.rho.ToString) & "," & _
                VirgPunto(.Res.ToString) & "," & VirgPunto(.lambda.ToString) & "," & _
                VirgPunto(.mu.ToString) & "," & VirgPunto(.C.ToString) & ")"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@cat", .cat)
            cmd.Parameters.AddWithValue("@nome", .descr)
            cmd.ExecuteNonQuery()
            With .convLambda
                ' The conversion fields are written in a separate UPDATE on the row just inserted.
                Try
                    cmd.CommandText = "UPDATE materiali SET lambdaD=" & VirgPunto(.lambdaD.ToString) & _
                        ",tipo=" & .tipo & ",Tprog=" & VirgPunto(.Tprog.ToString) & ",fT=" & _
                        VirgPunto(.fT.ToString) & " WHERE ind=" & IDmat & " AND cat=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@cat", mat.cat)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    ' If that UPDATE fails, the four columns are added to the table with default 0
                    ' and the UPDATE is repeated.
                    cmd.CommandText = "ALTER TABLE materiali ADD lambdaD Double DEFAULT 0, tipo Integer DEFAULT 0, Tprog Double DEFAULT 0, fT Double DEFAULT 0"
                    cmd.Parameters.Clear()
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE materiali SET lambdaD=" & VirgPunto(.lambdaD.ToString) & _
                        ",tipo=" & .tipo & ",Tprog=" & VirgPunto(.Tprog.ToString) & ",fT=" & _
                        VirgPunto(.fT.ToString) & " WHERE ind=" & IDmat & " AND cat=?"
                    cmd.Parameters.AddWithValue("@cat", mat.cat)
                    cmd.ExecuteNonQuery()
                End Try
            End With
        End With
        ' Reloading happens before clearing, because clearing the boxes also resets mat.
        caricaMat()
        pulisciCampi()

    End Sub

    ''' <summary>
    ''' Deletes the selected row, then renumbers the remaining rows of its category so their ind
    ''' values run from 1 with no gaps.
    ''' </summary>
    Private Sub btnElim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElim.Click
        Dim cmd As New OleDbCommand
        Dim cmd2 As New OleDbCommand
        Dim recSet As OleDb.OleDbDataReader
        Dim ind As Integer
        If IDmat < 1 Then
            MsgBox("Selezionare il materiale da eliminare")
            Exit Sub
        End If
        ' The @cat parameter added here stays on cmd and is reused by the DELETE and the SELECT
        ' below.
        cmd.Connection = modPan.connUte
        cmd.CommandText = "SELECT * FROM materiali WHERE cat=? AND ind = " & IDmat
        cmd.Parameters.AddWithValue("@cat", mat.cat)
        recSet = cmd.ExecuteReader
        If recSet.HasRows = False Then
            MsgBox("Selezionare il materiale da eliminare")
            recSet.Close()
            Exit Sub
        End If
        recSet.Read()
        If MsgBox("Eliminare " & recSet("nome").ToString & "?", vbYesNo, "Elimina") = vbNo Then
            recSet.Close()
            Exit Sub
        End If
        recSet.Close()
        cmd.CommandText = "DELETE FROM materiali WHERE cat=? AND ind = " & IDmat
        cmd.ExecuteNonQuery()
        ' Rows are read in ind order and each gets its position as its new ind. For example, after
        ' deleting 2 from 1, 2, 3, row 3 becomes 2. Since ind only shrinks and is taken in
        ' ascending order, no update lands on a row still to be visited.
        cmd.CommandText = "SELECT * FROM materiali WHERE cat=? ORDER BY ind"
        recSet = cmd.ExecuteReader
        cmd2.Connection = modPan.connUte
        ind = 0
        Do While recSet.Read
            ind = ind + 1
            cmd2.CommandText = "UPDATE materiali set ind = " & ind & " WHERE cat=? AND ind = " & recSet("ind").ToString
            cmd2.Parameters.Clear()
            cmd2.Parameters.AddWithValue("@cat", mat.cat)
            cmd2.ExecuteNonQuery()
        Loop
        recSet.Close()
        caricaMat()

    End Sub

    ''' <summary>
    ''' Index 0 selects all categories; any other entry's first three characters are the category
    ''' code.
    ''' </summary>
    Private Sub cboCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCat.SelectedIndexChanged
        If cboCat.SelectedIndex < 0 Then Exit Sub
        ' The previous selection may belong to another category, so it is dropped.
        IDmat = 0
        If cboCat.SelectedIndex = 0 Then
            cat = ""
        Else
            cat = cboCat.Text.Substring(0, 3)
        End If
        mat.cat = cat
        ' MUR and SOL are entered by thermal resistance, the others by conductivity, so only the
        ' matching panel is shown.
        If cat = "MUR" Or cat = "SOL" Then
            pnlLambda.Visible = False
            pnlR.Visible = True
        Else
            pnlLambda.Visible = True
            pnlR.Visible = False
        End If
        caricaMat()

    End Sub

    ''' <summary>
    ''' Refills the grid for the current filter and shows only the columns that suit it. The
    ''' category column appears only in the all-categories view.
    ''' </summary>
    Private Sub caricaMat()
        Dim strS As String
        Dim cmd As OleDbCommand
        Dim recSet As OleDbDataReader
        Dim cont As Integer
        With grdMat
            If cat = "" Then
                .Columns("colCat").Visible = True
            Else
                .Columns("colCat").Visible = False
            End If
            If cat = "MUR" Or cat = "SOL" Then
                .Columns("colLambda").Visible = False
                .Columns("colRho").Visible = False
                .Columns("colMassa").Visible = True
                .Columns("colR").Visible = True
            Else
                .Columns("colLambda").Visible = True
                .Columns("colRho").Visible = True
                .Columns("colMassa").Visible = False
                .Columns("colR").Visible = False
            End If

            If cat = "" Then
                strS = "SELECT * FROM materiali ORDER BY cat,ind"
            Else
                strS = "SELECT * FROM materiali WHERE cat = ? ORDER BY ind"
            End If
            cmd = New OleDbCommand
            cmd.CommandText = strS
            If cat <> "" Then cmd.Parameters.AddWithValue("@cat", cat)
            cmd.Connection = modPan.connUte
            recSet = cmd.ExecuteReader
            ' Without an open reader the grid is left as it was.
            If recSet.IsClosed = True Then Exit Sub

            .Rows.Clear()
            cont = 0
            Do While recSet.Read
                .Rows.Add()
                ' The header cell carries ind, which grdMat_CellClick reads back to find the
                ' record.
                .Rows(cont).HeaderCell.Value = recSet("Ind").ToString
                .Rows(cont).Cells(0).Value = recSet("cat")
                .Rows(cont).Cells(1).Value = recSet("nome")
                .Rows(cont).Cells(2).Value = Format(recSet("spessore"), "0.000")
                .Rows(cont).Cells(3).Value = Format(recSet("rho"), "0.0")
                .Rows(cont).Cells(4).Value = Format(recSet("lambda"), "0.000")
                .Rows(cont).Cells(5).Value = Format(recSet("massaSup"), "0.0")
                .Rows(cont).Cells(6).Value = Format(recSet("R"), "0.00")
                .Rows(cont).Cells(7).Value = Format(recSet("c"), "0.00")
                .Rows(cont).Cells(8).Value = recSet("mu")
                cont = cont + 1
            Loop
        End With
        recSet.Close()
    End Sub

    Private Sub grdMat_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMat.CellContentClick

    End Sub

    ''' <summary>
    ''' Changing the index fires cboCat_SelectedIndexChanged, which loads the full list on opening.
    ''' </summary>
    Private Sub frmArch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboCat.SelectedIndex = 0
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        colForm(Me)
    End Sub

    ''' <summary>
    ''' Hands a copy of the current conversion data to frmConvLambda and waits for it to close. A
    ''' positive lambdaD afterwards is taken as a completed conversion and copied back.
    ''' </summary>
    Private Sub btnLambda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLambda.Click
        copiaLambda(mat.convLambda, frmConvLambda.convLambda)
        frmConvLambda.ShowDialog()
        If frmConvLambda.convLambda.lambdaD > 0 Then
            copiaLambda(frmConvLambda.convLambda, mat.convLambda)
            txtLambda.Text = Format(mat.convLambda.lambdaP, "0.0000")
            ' Setting the box already updates mat.lambda through its handler, but only with the
            ' value rounded to four decimals; this stores the unrounded value.
            mat.lambda = mat.convLambda.lambdaP
        End If
    End Sub

    ''' <summary>
    ''' Copies the four conversion fields from lamV into lamN.
    ''' </summary>
    Private Sub copiaLambda(ByVal lamV As it.anit.base.clsConvLambda, ByVal lamN As it.anit.base.clsConvLambda)
        With lamV
            lamN.lambdaD = .lambdaD
            lamN.tipo = .tipo
            lamN.Tprog = .Tprog
            lamN.fT = .fT
        End With
    End Sub
End Class
