' Lists the saved window records from the finestre table on the connUte connection, and lets the
' user delete one or load it into the shared finestra object. Every activation rebuilds the grid.
' A row click stores the row's ID, taken from the row header, in IDfin and enables the Open and
' Delete buttons. Opening rebuilds finestra from finestre and from finTelai, finVetri, finInterc,
' finTrasp, finGiunti, pannelli and pannMat, all matched on that ID and read one reader at a time,
' then hands over to frmGeom.
Imports System.Data.OleDb
Imports it.zenvozo.base

Public Class frmApriFin
    ''' <summary>
    ''' ID of the last clicked row. It stays 0 until a row is clicked, and it keeps its value after
    ''' the grid reloads, when both buttons are disabled again.
    ''' </summary>
    Dim IDfin As Integer

    ''' <summary>
    ''' Runs whenever the form gains focus, including on reopening and after a message box closes,
    ''' so the list is reloaded each time.
    ''' </summary>
    Private Sub frmApriFin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        aggiornaFin()
    End Sub

    Private Sub aggiornaFin()
        Dim comm As New OleDbCommand
        Dim pagineMat As OleDbDataReader
        Dim sql As String
        Dim npag As Integer

        comm.Connection = connUte
        sql = "SELECT * FROM finestre "
        sql += "ORDER BY ID"
        comm.CommandText = sql
        pagineMat = comm.ExecuteReader()
        npag = 0
        With grdFin
            grdFin.Rows.Clear()
            While pagineMat.Read
                ' npag matches the index of the row just added only because the grid was cleared
                ' first.
                .Rows.Add()
                ' The row header, not a cell, carries the record ID, and grdPar_CellClick reads it
                ' back from there.
                .Rows(npag).HeaderCell.Value = pagineMat("ID").ToString
                .Rows(npag).Cells(0).Value = pagineMat("descr")
                .Rows(npag).Cells(1).Value = pagineMat("Aw")
                ' The "0.00" pattern shows two decimals, e.g. 1.4 as 1.40, with the decimal mark
                ' of the current culture.
                .Rows(npag).Cells(2).Value = Format(pagineMat("U"), "0.00")
                npag += 1
            End While
        End With
        pagineMat.Close()
        ' Reloading drops any selection, so the buttons wait for a new row click.
        btnApri.Enabled = False
        btnElim.Enabled = False
    End Sub

    Private Sub grdPar_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFin.CellClick
        ' A click on the column header row has index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        With grdFin
            ' The header string is converted implicitly to Integer.
            IDfin = .Rows(e.RowIndex).HeaderCell.Value
        End With
        btnApri.Enabled = True
        btnElim.Enabled = True
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' A modal dialog is not disposed when closed, so the same instance is reused and reloads on
        ' its next activation.
        Me.Close()
    End Sub

    Private Sub btnElim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnElim.Click
        Dim pagineMat As OleDbDataReader
        Dim comm As New OleDbCommand
        Dim risp As MsgBoxResult

        ' 0 means no row has been clicked since the form was created.
        If IDfin = 0 Then
            MsgBox("Selezionare l'elemento da eliminare")
            Exit Sub
        End If

        comm.Connection = connUte
        ' The record is read again to show its description in the confirmation and to catch a row
        ' that no longer exists.
        comm.CommandText = "SELECT * FROM finestre WHERE ID = " & IDfin
        pagineMat = comm.ExecuteReader()
        If Not pagineMat.HasRows Then
            pagineMat.Close()
            MsgBox("Selezionare l'elemento da eliminare")
            Exit Sub
        End If
        pagineMat.Read()
        Dim descr As String = pagineMat("descr").ToString
        ' The reader is closed before the message box: closing the box activates the form again,
        ' and aggiornaFin then runs its own reader on connUte, which allows only one at a time.
        pagineMat.Close()
        risp = MsgBox("Eliminare la struttura " & descr & " ?", MsgBoxStyle.YesNo, "Elimina")
        If risp = MsgBoxResult.No Then Exit Sub
        ' The delete reuses the same command and ID, and aggiornaFin then refreshes the list and
        ' disables the buttons.
        comm.CommandText = "DELETE FROM finestre WHERE ID = " & IDfin
        comm.ExecuteNonQuery()
        aggiornaFin()
    End Sub

    Private Sub btnApri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApri.Click
        Dim pagineMat As OleDbDataReader
        Dim comm As New OleDbCommand
        Dim mat As clsMateriale
        Dim giunto As clsGiunto

        ' A fresh clsFinestra replaces the shared finestra before any read, so nothing of a
        ' previously loaded window carries over.
        finestra = New clsFinestra(clima)

        comm.Connection = connUte
        comm.CommandText = "SELECT * FROM finestre WHERE ID = " & IDfin
        pagineMat = comm.ExecuteReader()
        If Not pagineMat.HasRows Then
            MsgBox("Elemento non trovato", MsgBoxStyle.OkOnly, "Apri")
            pagineMat.Close()
            Exit Sub
        End If
        pagineMat.Read()

        With finestra
            .descr = pagineMat("descr").ToString
            .tipo = pagineMat("tipo")
            .bOpa = pagineMat("opa")
            ' Val parses text culture-invariantly and stops at the first character it cannot read,
            ' so empty or unreadable text becomes 0.
            .Lw = Val(VirgPunto(pagineMat("Lw").ToString))
            .Hw = Val(VirgPunto(pagineMat("Hw").ToString))
            .Lg = Val(VirgPunto(pagineMat("Lg").ToString))
            .Hg = Val(VirgPunto(pagineMat("Hg").ToString))
            .Hg2 = Val(VirgPunto(pagineMat("Hg2").ToString))
            .area = Val(VirgPunto(pagineMat("Aw").ToString))
        End With
        pagineMat.Close()

        comm.CommandText = "SELECT * FROM finTelai WHERE ID = " & IDfin
        pagineMat = comm.ExecuteReader()
        If pagineMat.HasRows Then
            pagineMat.Read()
            With finestra.telaio
                .indMat = pagineMat("mat")
                .spess = Val(VirgPunto(pagineMat("spess").ToString))
                .Afe = Val(VirgPunto(pagineMat("AprE").ToString))
                .Afi = Val(VirgPunto(pagineMat("AprI").ToString))
                .Afde = Val(VirgPunto(pagineMat("AsvE").ToString))
                .Afdi = Val(VirgPunto(pagineMat("AsvI").ToString))
                .U = Val(VirgPunto(pagineMat("Uf").ToString))
            End With
            ' The panel area starts as the total window area minus the frame area, and the glazed
            ' area is subtracted later. For example, Aw 2.0, Af 0.5 and Ag 1.2 leave 0.3 for the
            ' panel. Without a finTelai row this first step is skipped.
            finestra.pann.area(0) = finestra.area - Val(VirgPunto(pagineMat("Af").ToString))
        End If
        pagineMat.Close()

        comm.CommandText = "SELECT * FROM finVetri WHERE ID = " & IDfin & " ORDER BY nr"
        pagineMat = comm.ExecuteReader()
        While pagineMat.Read()
            ' Each row fills the pane whose index is its nr column, so an nr outside the vetro
            ' array's bounds throws.
            With finestra.trasp.vetro(pagineMat("nr"))
                .descr = pagineMat("descr").ToString
                .spess = Val(VirgPunto(pagineMat("spess").ToString))
                .lambda = Val(VirgPunto(pagineMat("lambda").ToString))
                .epsEst = Val(VirgPunto(pagineMat("eps").ToString))
                .tau = Val(VirgPunto(pagineMat("tau").ToString))
                .rho = Val(VirgPunto(pagineMat("rho").ToString))
            End With
        End While
        pagineMat.Close()

        comm.CommandText = "SELECT * FROM finInterc WHERE ID = " & IDfin & " ORDER BY nr"
        pagineMat = comm.ExecuteReader()
        While pagineMat.Read()
            ' Gas gaps are placed by nr in the same way as the panes.
            With finestra.trasp.intGas(pagineMat("nr"))
                .IDgas = pagineMat("gas")
                .spess = Val(VirgPunto(pagineMat("spess").ToString))
                .R = Val(VirgPunto(pagineMat("R").ToString))
            End With
        End While
        pagineMat.Close()

        comm.CommandText = "SELECT * FROM finTrasp WHERE ID = " & IDfin
        pagineMat = comm.ExecuteReader()
        If pagineMat.HasRows Then
            pagineMat.Read()
            With finestra.trasp
                .nrVetri = pagineMat("nrVetri")
                .incl = Val(VirgPunto(pagineMat("incl").ToString))
                .U = Val(VirgPunto(pagineMat("Ug").ToString))
                .area = Val(VirgPunto(pagineMat("Ag").ToString))
                ' This subtraction and calcArea run only when a finTrasp row exists, and calcArea
                ' runs after the panel area is final.
                finestra.pann.area(0) -= .area
                finestra.calcArea()
            End With
        End If
        pagineMat.Close()

        comm.CommandText = "SELECT * FROM finGiunti WHERE ID = " & IDfin
        pagineMat = comm.ExecuteReader()
        While pagineMat.Read()
            ' tipo 2 selects the panel joint and any other value selects the glazing joint.
            ' bMiglio is read only for tipo 1, and a later row of the same kind overwrites an
            ' earlier one.
            If pagineMat("tipo") = 2 Then
                giunto = finestra.giuntoPann
            Else
                giunto = finestra.giuntoTrasp
            End If
            With giunto
                If pagineMat("tipo") = 1 Then .bMiglio = pagineMat("bMiglio")
                .psi = Val(VirgPunto(pagineMat("psi").ToString))
                .lungh = Val(VirgPunto(pagineMat("lungh").ToString))
            End With
        End While
        pagineMat.Close()

        comm.CommandText = "SELECT * FROM pannelli WHERE ID = " & IDfin
        pagineMat = comm.ExecuteReader()
        If pagineMat.HasRows Then
            pagineMat.Read()
            With finestra.pann
                .descr = pagineMat("descr").ToString
                .U = Val(VirgPunto(pagineMat("U").ToString))
            End With
        End If
        pagineMat.Close()

        ' Panel layers are appended to the new finestra's materiali list in nr order.
        comm.CommandText = "SELECT * FROM pannMat WHERE ID = " & IDfin & " ORDER BY nr"
        pagineMat = comm.ExecuteReader()
        While pagineMat.Read()
            mat = New clsMateriale
            mat.cat = pagineMat("cat").ToString
            mat.descr = pagineMat("nome").ToString
            mat.spess = Val(VirgPunto(pagineMat("spess").ToString))
            ' Density is surface mass over thickness, e.g. 20 / 0.01 = 2000. The quotient is a
            ' Double, so a zero spess gives infinity or NaN rather than an exception at this step.
            mat.rho = Val(VirgPunto(pagineMat("massaSup").ToString)) / Val(VirgPunto(pagineMat("spess").ToString))
            ' INA layers keep their ventilation flag, both emissivities and the orientation of the
            ' shared parete. Other layers get conductivity as thickness over resistance, e.g. 0.1
            ' / 2.5 = 0.04.
            If mat.cat = "INA" Then
                mat.vent = pagineMat("Vent")
                mat.epsEst = Val(VirgPunto(pagineMat("epsEst").ToString))
                mat.epsInt = Val(VirgPunto(pagineMat("epsInt").ToString))
                mat.orient = parete.orient
            Else
                mat.lambda = Val(VirgPunto(pagineMat("spess").ToString)) / Val(VirgPunto(pagineMat("Res").ToString))
            End If
            mat.bUte = pagineMat("bUte")
            finestra.pann.materiali.Add(mat)
        End While
        pagineMat.Close()

        ' The dialog closes before frmGeom is shown, and aggiorna is called only after Show, once
        ' finestra is fully loaded.
        Me.Close()
        frmMainDalvovex.btnGeom.BackColor = colGiallo
        frmGeom.Show()
        frmGeom.aggiorna()
    End Sub

    ''' <summary>
    ''' colForm(Me) runs after InitializeComponent, so the designer's controls already exist when it
    ''' is called.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        colForm(Me)
    End Sub
End Class
