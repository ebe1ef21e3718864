' Compares the current wall's thermal transmittance with the reference and limit values for its
' climate zone, and runs the summer checks on irradiance, surface mass and periodic transmittance.
' Every time the form is activated or made visible, it reads the shared `clima` and `parete` state
' and rebuilds both grids. `defUrif` and `defUlim` fill the `Urif` and `Ulim` tables, so they must
' run before the grid cells are read from them. The constructor creates the grid rows and headers,
' which the refresh then overwrites.
Imports it.anit.base
Public Class frmUlim
    Private Sub frmUlim_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated, MyBase.VisibleChanged
        ' VisibleChanged also fires when the form is hidden, so returning here skips the refresh
        ' for a form nobody can see.
        If Not Me.Visible Then Return
        Me.lblLoc.Text = clima.comune & " (" & clima.sigla & ")"
        Me.lblGG.Text = clima.GG.ToString("0")
        Me.lblZC.Text = clima.zc
        With Me.grdUlim
            ' Row 0 visibility and the row 1 header are reset on each refresh because the
            ' Lombardia branch changes them; without this reset, a later non-Lombardia location
            ' would keep row 0 hidden.
            .Rows(0).Visible = True
            .Rows(1).HeaderCell.Value = "dal 1° gennaio 2019/2021"
            If clima.regione = "LOMBARDIA" Then
                .Rows(0).Visible = False
                .Rows(1).HeaderCell.Value = "dal 1° gennaio 2016"
            End If
            If clima.regione = "EMILIA" Then
                .Rows(1).HeaderCell.Value = "dal 1° gennaio 2017"
            End If
        End With

        ' When `bSupE` is 2 or 3, the displayed U comes from `condSup.controTerra` indexed by
        ' orientation instead of from `parete.U`.
        If parete.bSupE = 2 Or parete.bSupE = 3 Then
            Me.lblU.Text = parete.condSup.controTerra.U(parete.orient).ToString("0.000")
        Else
            Me.lblU.Text = parete.U.ToString("0.000")
        End If

        ' This call must precede the Select blocks below. In both tables, the first index matches
        ' the grid row. The second index picks the orientation column: 0 for north (orient 0), 2
        ' for horizontal (orient -1), and 1 for every other value.
        defUrif(clima.zc)
        defUlim(clima.zc, clima.regione)

        Select Case parete.orient
            Case 0 : 'nord
                With Me.grdUlim
                    .Rows(0).Cells(0).Value = Urif(0, 0)
                    .Rows(0).Cells(1).Value = Ulim(0, 0)
                End With
            Case -1 : 'orizzontale
                With Me.grdUlim
                    For k = 0 To 2
                        .Rows(0).Cells(0).Value = Urif(0, 2)
                        .Rows(0).Cells(1).Value = Ulim(0, 2)
                    Next
                End With

            Case Else : 'tutti gli altri orientamenti
                With Me.grdUlim
                    .Rows(0).Cells(0).Value = Urif(0, 1)
                    .Rows(0).Cells(1).Value = Ulim(0, 1)
                End With
        End Select

        Select Case parete.orient
            Case 0 : 'nord
                With Me.grdUlim
                    .Rows(1).Cells(0).Value = Urif(1, 0)
                    .Rows(1).Cells(1).Value = Ulim(1, 0)
                End With
            Case -1 : 'orizzontale
                With Me.grdUlim
                    .Rows(1).Cells(0).Value = Urif(1, 2)
                    .Rows(1).Cells(1).Value = Ulim(1, 2)
                End With
            Case Else : 'tutti gli altri orientamenti
                With Me.grdUlim
                    .Rows(1).Cells(0).Value = Urif(1, 1)
                    .Rows(1).Cells(1).Value = Ulim(1, 1)
                End With
        End Select

        With Me.grdYie
            '1° riga: clima.Ims
            .Rows(0).Cells(0).Value = clima.Ims.ToString("0.0")
            .Rows(0).Cells(1).Value = "< 290"
            .Rows(0).Cells(2).Value = My.Resources.blank
            '2° riga: parete.massaSupInt
            .Rows(1).Cells(0).Value = parete.massaSupInt.ToString("0.0")
            .Rows(1).Cells(1).Value = "> " & 230
            ' The mass check is skipped (Break icon, white cell) when irradiance is below 290 or
            ' orient is below 1, so north and horizontal walls always skip it. Example: with Ims
            ' 300, orient 2 and mass 250, the result is verif with a green cell.
            If clima.Ims < 290.0# Or parete.orient < 1 Then
                .Rows(1).Cells(2).Value = My.Resources.Break
                .Rows(1).Cells(0).Style.BackColor = Drawing.Color.White
            Else
                If parete.massaSupInt > 230 Then
                    .Rows(1).Cells(2).Value = My.Resources.verif
                    .Rows(1).Cells(0).Style.BackColor = Drawing.Color.Green
                Else
                    .Rows(1).Cells(2).Value = My.Resources.Nverif
                    .Rows(1).Cells(0).Style.BackColor = Drawing.Color.Red
                End If
            End If

            '3° riga: parete.YieEst
            .Rows(2).Cells(0).Value = parete.YieEst.ToString("0.000")
            Dim lim As Double
            ' A limit of 0.18 applies to north walls and 0.1 to positive orientations. Any other
            ' orient gives 0, and that value disables the check below.
            If parete.orient = 0 Then
                lim = 0.18
            ElseIf parete.orient > 0 Then
                lim = 0.1
            Else : lim = 0.0
            End If
            .Rows(2).Cells(1).Value = lim
            ' The check is also skipped for a non-north vertical wall whose mass already exceeds
            ' 230. Example: with orient 0, Ims 300 and YieEst 0.15, 0.15 < 0.18 gives verif with a
            ' green cell.
            If clima.Ims < 290.0# Or lim = 0.0 Or (parete.orient > 0 And parete.massaSupInt > 230.0#) Then
                .Rows(2).Cells(2).Value = My.Resources.Break
                .Rows(2).Cells(0).Style.BackColor = Drawing.Color.White
            Else
                If parete.YieEst < lim Then
                    .Rows(2).Cells(2).Value = My.Resources.verif
                    .Rows(2).Cells(0).Style.BackColor = Drawing.Color.Green
                Else
                    .Rows(2).Cells(2).Value = My.Resources.Nverif
                    .Rows(2).Cells(0).Style.BackColor = Drawing.Color.Red
                End If
            End If
        End With
    End Sub

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.MdiParent = frmMainDalvovex
        colForm(Me)
        ' The form takes its size from `frmMainDalvovex.misuraInt`, and it is parented to the main
        ' MDI window.
        Me.Size = frmMainDalvovex.misuraInt
        With Me.grdUlim
            ' The refresh code indexes rows 0–1 here and rows 0–2 in `grdYie`, so these added row
            ' counts must keep matching those indices.
            .Rows.Add(2)
            .Rows(0).HeaderCell.Value = "dal 1° ottobre 2015"
            .Rows(1).HeaderCell.Value = "dal 1° gennaio 2019/2021"
        End With
        With Me.grdYie
            .Rows.Add(3)
            .Rows(0).HeaderCell.Value = "Irradianza media del mese di massima insolazione [W/m²]"
            .Rows(1).HeaderCell.Value = "Massa superficiale esclusi intonaci [kg/m²]"
            .Rows(2).HeaderCell.Value = "Trasmittanza termica periodica [W/m²K]"
        End With
    End Sub

    Private Sub btnTempest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
        frmTempest.Show()
    End Sub

    Private Sub frmUlim_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnTempest_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTempest.Click
        ' Hides this form rather than closing it, so it can be shown again later, which fires
        ' VisibleChanged and refreshes it.
        Me.Hide()
        frmTempest.Show()
    End Sub
End Class
