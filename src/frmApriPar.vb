''' <summary>
''' Lists stored records from the pareti table, filtered by the orientation chosen in cboOrient, and
''' shows the layers of the clicked record from paretiMat, matched by ID and ordered by nr. The ID
''' of the clicked row is kept in IDpar and shared with the delete and open buttons, which are
''' enabled only after a row is clicked. Opening builds a new shared parete with its clsMateriale
''' layers and fills frmParete. All queries run on the shared connection connUte.
''' </summary>
Public Class frmApriPar
    ''' <summary>
    ''' Set from the header cell of the clicked row. Stays 0 until a row is clicked, and the delete
    ''' button treats 0 as no selection.
    ''' </summary>
    Private IDpar As Integer
    ''' <summary>
    ''' Runs each time the form gets focus, so the list is reloaded every time it is shown, and
    ''' the selection and layer grid are cleared.
    ''' </summary>
    Private Sub frmApriPar_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        aggiornaPar()
    End Sub
    ''' <summary>
    ''' Selected index 0 gives orient = 0, 1 gives orient &gt; 0 and 2 gives orient = -1. Any other
    ''' index, including -1, adds no WHERE clause, so every row is listed.
    ''' </summary>
    Private Sub aggiornaPar()
        Dim comando As New OleDb.OleDbCommand
        comando.Connection = connUte
        Dim comand As String
        comand = "SELECT * FROM pareti "
        Select Case cboOrient.SelectedIndex
            Case 0
                comand += "WHERE orient = 0"
            Case 1
                comand += "WHERE orient > 0"
            Case 2
                comand += "WHERE orient = -1"
        End Select
        comando.CommandText = comand
        Dim pare As OleDb.OleDbDataReader = comando.ExecuteReader()
        ' The grid is cleared first, so i always matches the index of the row just added.
        Dim i As Integer = 0
        With Me.grdPar
            Me.grdPar.Rows.Clear()
            Do While pare.Read()
                .Rows.Add()
                .Rows(i).HeaderCell.Value = pare.Item("ID").ToString
                .Rows(i).Cells(0).Value = pare.Item("descr")
                .Rows(i).Cells(1).Value = pare.Item("spess")
                .Rows(i).Cells(2).Value = pare.Item("massaSup")
                ' Two decimals, e.g. 0.456 shows as 0.46.
                .Rows(i).Cells(3).Value = Format(pare.Item("U"), "0.00")
                i += 1
            Loop
        End With
        pare.Close()
        ' Reloading drops the selection, so both buttons wait for a new row click and the layer
        ' grid is emptied.
        btnApri.Enabled = False
        btnElim.Enabled = False
        Me.grdMat.Rows.Clear()
    End Sub


    Private Sub cboOrient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOrient.SelectedIndexChanged
        ' Exits on -1, which means no item is selected.
        If Me.cboOrient.SelectedIndex = -1 Then Exit Sub
        aggiornaPar()
    End Sub
    Private Sub grdPar_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPar.CellClick
        Dim comando As New OleDb.OleDbCommand
        ' A click on the column header row gives RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        ' The header text is converted implicitly to Integer.
        IDpar = Me.grdPar.Rows(e.RowIndex).HeaderCell.Value
        comando.Connection = connUte
        comando.CommandText = "SELECT * FROM paretiMat WHERE ID = " & IDpar & " ORDER BY nr"
        Dim mat As OleDb.OleDbDataReader = comando.ExecuteReader()
        Dim i As Integer
        With Me.grdMat
            Me.grdMat.Rows.Clear()
            i = 0
            Do While mat.Read()
                .Rows.Add()
                .Rows(i).HeaderCell.Value = mat.Item("nr").ToString
                .Rows(i).Cells(0).Value = mat.Item("cat")
                .Rows(i).Cells(1).Value = mat.Item("nome")
                .Rows(i).Cells(2).Value = mat.Item("spess")
                .Rows(i).Cells(3).Value = mat.Item("massaSup")
                .Rows(i).Cells(4).Value = Format(mat.Item("Res"), "0.00")
                i += 1
            Loop
        End With
        mat.Close()
        btnApri.Enabled = True
        btnElim.Enabled = True
    End Sub
    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub btnElim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnElim.Click
        Dim comando As New OleDb.OleDbCommand
        ' An Integer compared with Nothing is compared with 0, so this catches the case where no
        ' row was ever clicked.
        If IDpar = Nothing Then MsgBox("Selezionare l'elemento da eliminare") : Exit Sub
        comando.Connection = connUte
        comando.CommandText = "SELECT * FROM pareti WHERE ID = " & IDpar
        Dim rs As OleDb.OleDbDataReader = comando.ExecuteReader
        ' Stops if the record with this ID no longer exists.
        If rs.HasRows = False Then rs.Close() : MsgBox("Selezionare l'elemento da eliminare") : Exit Sub
        rs.Read()
        Dim descr As String = rs.Item("descr").ToString
        ' Closed before the message box, whose closing reloads the list through Activated.
        rs.Close()
        Dim ris As MsgBoxResult = MsgBox("Eliminare la struttura " & descr & " ?", MsgBoxStyle.YesNo, "Elimina")
        If ris = MsgBoxResult.No Then Exit Sub
        ' The record and its layers are both deleted by the same ID.
        comando.CommandText = "DELETE FROM pareti WHERE ID = " & IDpar
        comando.ExecuteNonQuery()
        comando.CommandText = "DELETE FROM paretiMat WHERE ID = " & IDpar
        comando.ExecuteNonQuery()
        ' Reloading also disables the buttons again, since the deleted row was the selection.
        aggiornaPar()
    End Sub

    Private Sub btnApri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApri.Click
        Dim comando As New OleDb.OleDbCommand
        Dim pareteMat As OleDb.OleDbDataReader
        Dim mat As clsMateriale, nStrat As Integer
        ' Any failing statement is skipped; if one failed, the check on Err after the last reader
        ' puts the previous element back instead of showing the build-up as saved.
        On Error Resume Next
        ' Kept so the shared parete can be put back if any step below fails.
        Dim precedente As clsParete = parete
        comando.Connection = connUte
        comando.CommandText = "SELECT * FROM pareti WHERE ID = " & IDpar
        Dim pare As OleDb.OleDbDataReader = comando.ExecuteReader
        ' Leaves without a message, and parete is not touched yet.
        If pare.HasRows = False Then pare.Close() : Exit Sub
        pare.Read()
        parete = New clsParete(clima)
        With parete
            .descr = pare.Item("descr").ToString
            .orient = pare.Item("orient")
            .bSupE = pare.Item("SupEst")
            ' A stored 0 is replaced by 4. Only 1 (internal surface) ticks chkInt.
            If .bSupE = 0 Then .bSupE = 4
            ' Val reads only a period as the decimal point and stops at the first character it
            ' cannot read. The text goes through VirgPunto first.
            .alpha = Val(VirgPunto(pare.Item("alpha").ToString))
            ' -1 selects rbtOrPav, 0 selects rbtOrSoff, and any other value selects rbtOrPar.
            Select Case .orient
                Case -1
                    frmParete.rbtOrPav.Checked = True
                Case 0
                    frmParete.rbtOrSoff.Checked = True
                Case Else
                    frmParete.rbtOrPar.Checked = True
            End Select
            If .bSupE = 1 Then
                frmParete.chkInt.Checked = True
            Else
                frmParete.chkInt.Checked = False
            End If
        End With
        pare.Close()
        comando.CommandText = "SELECT * FROM paretiMat WHERE ID = " & IDpar & " ORDER BY nr"
        pareteMat = comando.ExecuteReader()
        Do While pareteMat.Read()
            mat = New clsMateriale
            With mat
                .cat = pareteMat.Item("cat").ToString
                .ID = pareteMat.Item("IDmat")
                .descr = pareteMat.Item("nome").ToString
                .spess = Val(VirgPunto(pareteMat.Item("spess").ToString))
                ' Density comes from mass per area divided by thickness, e.g. 200 / 0.25 = 800. A
                ' thickness of 0 gives an infinite or NaN Double, not an error.
                .rho = Val(VirgPunto(pareteMat.Item("massaSup").ToString)) / Val(VirgPunto(pareteMat.Item("spess").ToString))
                .C = Val(VirgPunto(pareteMat.Item("C").ToString))
                .mu = Val(VirgPunto(pareteMat.Item("mU").ToString))
                ' Layers in category INA take ventilation, both emissivities and the record's
                ' orient. Every other layer gets lambda = spess / Res, e.g. 0.2 / 0.5 = 0.4.
                If .cat = "INA" Then
                    .vent = pareteMat.Item("Vent")
                    .epsEst = Val(VirgPunto(pareteMat.Item("epsEst").ToString))
                    .epsInt = Val(VirgPunto(pareteMat.Item("epsInt").ToString))
                    .orient = parete.orient
                Else
                    .lambda = Val(VirgPunto(pareteMat.Item("spess").ToString)) / Val(VirgPunto(pareteMat.Item("Res").ToString))
                End If
                .bUte = pareteMat.Item("bUte")
                ' A mu of -1 makes apriMuVar load further data for this material from connUte.
                If .mu = -1 Then apriMuVar(mat, .ID, connUte)
            End With
            parete.materiali.Add(mat)
        Loop
        pareteMat.Close()
        If Err.Number <> 0 Then parete = precedente : MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Apri") : Exit Sub
        ' Runs only after every layer is added, so frmParete shows the complete build-up.
        frmParete.aggiornaDati()
        frmParete.Text = parete.descr
        ' Marked as saved because it matches the stored record.
        parete.bSalvato = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' colForm runs after InitializeComponent so that the controls already exist.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        colForm(Me)
    End Sub
End Class
