' Shows a window's transmittance results, then checks them against reference and limit values for
' the chosen locality. Each time the form becomes visible or is activated, it recalculates through
' modFin.finestra.calcU and rebuilds the results grid. The grid always keeps its first row and
' then gets glazing rows, panel rows or both, depending on finestra.bOpa. If a locality is set in
' clima, anitRif is asked for the values, which fill the second grid. The constructor creates the
' fixed rows that the handler later fills.
Imports it.anit.base

Public Class frmRisFin
    Public IDfin As Integer
    Private Sub frmRisFin_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        ' Hiding the form also raises VisibleChanged, so the check skips recalculating a form that
        ' is not shown.
        If Not Me.Visible Then Return
        Call modFin.finestra.calcU()
        ' pannello
        Dim riga As DataGridViewRowCollection
        Dim r As Integer
        riga = grdRis.Rows
        ' Deletes backwards down to index 1, so indexes do not shift while removing and row 0, the
        ' Telaio row made in New, is kept.
        For r = riga.Count - 1 To 1 Step -1
            riga.RemoveAt(r)
        Next

        riga(0).Cells(0).Value = finestra.telaio.area
        riga(0).Cells(2).Value = finestra.telaio.U.ToString("0.00")

        ' With bOpa 0 only the glazing rows are added, with 1 both the glazing and panel rows, and
        ' with 2 or more only the panel rows.
        If finestra.bOpa < 2 Then
            riga.Add(2)
            riga(1).HeaderCell.Value = "Superficie vetrata"
            riga(1).Cells(0).Value = finestra.trasp.area
            riga(1).Cells(2).Value = finestra.trasp.U.ToString("0.00")

            riga(2).HeaderCell.Value = "Giunto vetro/telaio"
            riga(2).Cells(1).Value = finestra.giuntoTrasp.lungh
            riga(2).Cells(2).Value = finestra.giuntoTrasp.psi
        End If

        If finestra.bOpa > 0 Then
            riga.Add(2)
            ' Rows are addressed from the end because their index depends on the earlier block:
            ' rows 3 and 4 when bOpa is 1, rows 1 and 2 when bOpa is 2.
            riga(riga.Count - 2).HeaderCell.Value = "Pannello opaco"
            riga(riga.Count - 2).Cells(0).Value = finestra.pann.areaTot
            riga(riga.Count - 2).Cells(2).Value = finestra.pann.U.ToString("0.00")

            riga(riga.Count - 1).HeaderCell.Value = "Giunto pannello/telaio"
            riga(riga.Count - 1).Cells(1).Value = finestra.giuntoPann.lungh
            riga(riga.Count - 1).Cells(2).Value = finestra.giuntoPann.psi
        End If

        'U media finestra
        riga.Add()
        riga(riga.Count - 1).HeaderCell.Value = "TOTALE"
        riga(riga.Count - 1).Cells(0).Value = finestra.area
        riga(riga.Count - 1).Cells(2).Value = finestra.U.ToString("0.00")

        riga = Nothing

        'verifica limiti U
        Dim scelta As MsgBoxResult
        ' An empty sigla means no locality is set, so the check stops here and grdUrif keeps
        ' whatever it showed before.
        If clima.sigla = "" Then
            lblLoc.Text = ""
            lblGG.Text = ""
            lblZC.Text = ""
            scelta = MsgBox("Selezionare la località per la verifica dei " & "limiti di tramittanza?", MsgBoxStyle.YesNo, "Verifica limiti tramittanza secondoDPR 59/09")
            If scelta = MsgBoxResult.Yes Then frmClima.Show()
            Exit Sub
        End If
        lblLoc.Text = clima.comune & " (" & clima.sigla & ")"
        lblGG.Text = clima.GG.ToString("0")
        lblZC.Text = clima.zc
        ' Both calls must run before Urif and Ulim are read below.
        Call anitRif.defUrif(clima.zc)
        Call anitRif.defUlim(clima.zc, clima.regione)

        With grdUrif
            .Columns(0).HeaderCell.Value = "Dal 1°ottobre 2015"
            .Columns(1).HeaderCell.Value = "Dal 1°gennaio 2019/2021"
            If clima.regione = "LOMBARDIA" Then
                .Columns(0).HeaderCell.Value = "Dal 1°gennaio 2016"
                .Columns(1).HeaderCell.Value = "Dal 1°gennaio 2017"
            ElseIf clima.regione = "EMILIA" Then
                .Columns(1).HeaderCell.Value = "Dal 1°gennaio 2017"
            End If
            .Rows(0).Cells(0).Value = anitRif.Urif(0, 3).ToString("0.00")
            .Rows(1).Cells(0).Value = anitRif.Ulim(0, 3).ToString("0.00")

            .Rows(0).Cells(1).Value = anitRif.Urif(1, 3).ToString("0.00")
            .Rows(1).Cells(1).Value = anitRif.Ulim(1, 3).ToString("0.00")

        End With
        ' Uses the same two regions as the column headers above.
        If clima.regione = "LOMBARDIA" Or clima.regione = "EMILIA" Then
            grpRif.Text = "Trasmittanze di riferimento secondo la legge " & "regionale"
        Else
            grpRif.Text = "Trasmittanze di riferimento secondo DM 26/06/15"
        End If
    End Sub
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.MdiParent = frmMainDalvovex
        Me.Size = frmMainDalvovex.misuraInt
        Call colForm(Me)

        'init
        With grdRis
            ' The Activated handler keeps this row and rewrites its values each time.
            With .Rows
                .Add()
                .Item(0).HeaderCell.Value = "Telaio"

            End With
        End With

        ' Creates the only two rows of grdUrif. The handler writes to them by index and never adds
        ' rows.
        With grdUrif
            .Rows.Add()
            .Rows(0).HeaderCell.Value = "Trasmittanze di riferimento per " & "nuove costruzioni"
            .Rows.Add()
            .Rows(1).HeaderCell.Value = "Trasmittanze limite per edifici " & "esistenti"
        End With
    End Sub
    Private Sub frmRisFin_Load(sender As System.Object, e As System.EventArgs) _
        Handles Me.Load

    End Sub
End Class
