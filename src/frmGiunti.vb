''' <summary>
''' Edits the joint settings held in the shared finestra object. Each time the form is activated or
''' becomes visible, it picks which groups to show from finestra.bOpa and refills the labels,
''' checkbox and psi boxes from giuntoTrasp and giuntoPann. User edits are written straight back:
''' typed psi values go into the matching joint, and the checkbox and button rerun
''' finestra.calcPsi(0) and then redisplay the glass psi.
''' </summary>
Public Class frmGiunti
    ''' <summary>
    ''' Stays True until Load runs, so the checkbox handler ignores changes made before then.
    ''' </summary>
    Private bLoading As Boolean = True

    Private Sub frmGiunti_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        If Not Me.Visible Then Return
        ' With 0, only the glass group shows; with 1, both show and the panel group sits at x 330;
        ' with 2, only the panel group shows at x 30. Any other value leaves visibility as it was.
        Select Case finestra.bOpa
            Case 0
                grpVetro.Visible = True
                grpPannello.Visible = False
            Case 1
                grpVetro.Visible = True
                grpPannello.Visible = True
                grpPannello.Left = 330
            Case 2
                grpVetro.Visible = False
                grpPannello.Visible = True
                grpPannello.Left = 30
        End Select
        lblLg.Text = Format(finestra.giuntoTrasp.lungh, "0.00")
        If finestra.giuntoTrasp.bMiglio = 1 Then
            chkMiglio.Checked = True
        Else
            chkMiglio.Checked = False
        End If

        txtPsiG.Text = Format(finestra.giuntoTrasp.psi, "0.00")

        lblLp.Text = Format(finestra.giuntoPann.lungh, "0.00")
        txtPsiP.Text = Format(finestra.giuntoPann.psi, "0.00")

    End Sub

    Private Sub chkMiglio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMiglio.CheckedChanged
        If bLoading Then Exit Sub
        If chkMiglio.Checked Then
            finestra.giuntoTrasp.bMiglio = 1
        Else
            finestra.giuntoTrasp.bMiglio = 0
        End If
        ' The recalculation rewrites giuntoTrasp.psi, so the box is refreshed from it afterwards.
        finestra.calcPsi(0)
        txtPsiG.Text = Format(finestra.giuntoTrasp.psi, "0.00")

    End Sub

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent().
        MdiParent = frmMainDalvovex
        Me.Width = frmMainDalvovex.Width
        Me.Height = frmMainDalvovex.Height
        colForm(Me)
    End Sub

    Private Sub frmGiunti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bLoading = False
    End Sub

    Private Sub txtPsi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPsiG.KeyPress, txtPsiP.KeyPress
        ' Every typed character passes through Reali before it reaches either psi box.
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtPsiP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPsiP.TextChanged
        ' Val reads only leading numeric text and returns 0 when there is none, so clearing the
        ' box stores 0.
        finestra.giuntoPann.psi = Val(VirgPunto(txtPsiP.Text))
    End Sub

    Private Sub txtPsiG_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPsiG.KeyUp
        ' The glass psi is stored on KeyUp, not TextChanged, so code that sets txtPsiG.Text does
        ' not write back into giuntoTrasp.
        finestra.giuntoTrasp.psi = Val(VirgPunto(txtPsiG.Text))
    End Sub

    Private Sub btnCalcPsi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcPsi.Click
        finestra.calcPsi(0)
        txtPsiG.Text = Format(finestra.giuntoTrasp.psi, "0.00")

    End Sub
End Class
