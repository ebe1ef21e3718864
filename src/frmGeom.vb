' Keeps this form's boxes and the shared finestra object in step in both directions. Whenever the
' form is activated or becomes visible, aggiorna copies finestra's values into the controls. Each
' edit handler writes its parsed value back into finestra and calls scriviA to show areas,
' controllo to color out-of-range inputs and abilita to enable frmMainDalvovex's buttons.
' finestra.tipo 1 to 8 shows an image and dimension inputs with read-only areas; tipo above 8 lets
' areas and lengths be typed directly, and finestra.bOpa (0, 1 or 2) chooses which of the Ag and
' Ap groups are shown and required.
Imports it.anit.base

Public Class frmGeom
    Private bLoading As Boolean = True

    ''' <summary>
    ''' VisibleChanged also fires when the form is hidden, so the check skips reloading in that case
    ''' and refreshes only when the form is shown or activated.
    ''' </summary>
    Private Sub frmGeom_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        If Not Me.Visible Then Return
        aggiorna()
    End Sub

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.MdiParent = frmMainDalvovex
        colForm(Me)

    End Sub


    ''' <summary>
    ''' Areas are shown with two decimals; the length boxes follow bOpa (0 writes only txtLunghG, 1
    ''' both, 2 only txtLunghP), and any box not written keeps its old text.
    ''' </summary>
    Private Sub scriviA()
        Me.txtAw.Text = Format(finestra.area, "0.00")
        Me.txtAg.Text = Format(finestra.trasp.area, "0.00")
        Me.txtAp.Text = Format(finestra.pann.area(0), "0.00")
        Me.lblAf.Text = Format(finestra.telaio.area, "0.00")
        Select Case finestra.bOpa
            Case 0
                Me.txtLunghG.Text = Format(finestra.giuntoTrasp.lungh, "0.00")
            Case 1
                Me.txtLunghG.Text = Format(finestra.giuntoTrasp.lungh, "0.00")
                Me.txtLunghP.Text = Format(finestra.giuntoPann.lungh, "0.00")
            Case 2
                Me.txtLunghP.Text = Format(finestra.giuntoPann.lungh, "0.00")
        End Select
    End Sub

    ''' <summary>
    ''' Each keystroke in the dimension boxes is replaced by whatever character Reali returns for
    ''' it.
    ''' </summary>
    Private Sub txtL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLw.KeyPress, txtLg.KeyPress, txtHw.KeyPress, txtHg1.KeyPress, txtHg2.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtLw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLw.TextChanged
        ' Val reads only a leading number with a period as decimal point and gives 0 for empty or
        ' non-numeric text, so an emptied box stores 0 in finestra.
        finestra.Lw = Val(VirgPunto(Me.txtLw.Text))
        scriviA()
        controllo()
        abilita()
    End Sub
    ''' <summary>
    ''' Example: nrAnte 2, Lg 60, Lw 100 gives 120 &gt; 100, so txtLg turns red; likewise Hg1 and
    ''' Hg2 both turn red when Hg + Hg2 exceeds Hw, and lblAf when telaio.area is negative.
    ''' </summary>
    Private Sub controllo()
        If (finestra.Lg * finestra.nrAnte) > finestra.Lw Then
            Me.txtLg.BackColor = Color.Red
        Else
            Me.txtLg.BackColor = SystemColors.Window
        End If

        If (finestra.Hg + finestra.Hg2) > finestra.Hw Then
            Me.txtHg1.BackColor = Color.Red
            Me.txtHg2.BackColor = Color.Red
        Else
            Me.txtHg1.BackColor = SystemColors.Window
            Me.txtHg2.BackColor = SystemColors.Window
        End If
        If finestra.telaio.area < 0 Then
            Me.lblAf.BackColor = Color.Red
        Else
            Me.lblAf.BackColor = colGrigio
        End If
    End Sub
    ''' <summary>
    ''' All six main-form buttons are disabled first and re-enabled only if every check leaves b
    ''' True, so one failing field disables all of them.
    ''' </summary>
    Sub abilita()
        Dim b As Boolean = True
        With frmMainDalvovex
            .btnTelaio.Enabled = False
            .btnTrasp.Enabled = False
            .btnGiunti.Enabled = False
            .btnPann.Enabled = False
            .btnRisFin.Enabled = False
            .btnRel.Enabled = False
        End With
        If finestra.tipo < 9 Then
            ' The red background set by controllo counts as a failure here, so controllo must run
            ' before abilita in every handler.
            If Val(VirgPunto(Me.txtLg.Text)) = 0 Or Me.txtLg.BackColor = Color.Red Then
                b = False
            End If
            If Val(VirgPunto(Me.txtHg1.Text)) = 0 Or Me.txtHg1.BackColor = Color.Red Then
                b = False
            End If
            ' Hg2 is required only for tipo 5 to 8, matching where aggiorna shows pnlHg2.
            If finestra.tipo > 4 Then
                If Val(VirgPunto(Me.txtHg2.Text)) = 0 Or Me.txtHg2.BackColor = Color.Red Then
                    b = False
                End If

            End If

        Else
            ' In direct-entry mode the checks read the displayed text, not finestra, and reject
            ' zero or negative values.
            If Val(VirgPunto(Me.txtAw.Text)) <= 0 Then
                b = False
            End If
            If Val(VirgPunto(Me.lblAf.Text)) <= 0 Then
                b = False
            End If
            ' bOpa 0 or 1 requires Ag and its length, and bOpa 1 or 2 requires Ap and its length;
            ' with bOpa 2 only the Ap pair is checked.
            If finestra.bOpa < 2 Then
                If Val(VirgPunto(Me.txtAg.Text)) <= 0 Then
                    b = False
                End If
                If Val(VirgPunto(Me.txtLunghG.Text)) <= 0 Then
                    b = False
                End If
            End If
            If finestra.bOpa > 0 Then
                If Val(VirgPunto(Me.txtAp.Text)) <= 0 Then
                    b = False
                End If
                If Val(VirgPunto(Me.txtLunghP.Text)) <= 0 Then
                    b = False
                End If
            End If

        End If
        If b = True Then
            With frmMainDalvovex
                .btnTelaio.Enabled = True
                ' Example: bOpa 2 leaves btnTrasp disabled while btnPann is enabled; bOpa 1
                ' enables both.
                If finestra.bOpa < 2 Then
                    .btnTrasp.Enabled = True
                End If
                If finestra.bOpa > 0 Then
                    .btnPann.Enabled = True
                End If
                .btnGiunti.Enabled = True
                .btnRisFin.Enabled = True
                .btnRel.Enabled = True
            End With


        End If
    End Sub




    Private Sub txtHw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHw.TextChanged
        finestra.Hw = Val(VirgPunto(Me.txtHw.Text))
        scriviA()
        controllo()
        abilita()
    End Sub

    Private Sub txtLg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLg.TextChanged
        finestra.Lg = Val(VirgPunto(Me.txtLg.Text))
        scriviA()
        controllo()
        abilita()
    End Sub

    Private Sub txtHg1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHg1.TextChanged
        finestra.Hg = Val(VirgPunto(Me.txtHg1.Text))
        scriviA()
        controllo()
        abilita()
    End Sub

    Private Sub txtHg2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHg2.TextChanged
        finestra.Hg2 = Val(VirgPunto(Me.txtHg2.Text))
        scriviA()
        controllo()
        abilita()
    End Sub

    ''' <summary>
    ''' With tipo below 1 nothing is changed, so the form keeps whatever it last showed.
    ''' </summary>
    Sub aggiorna()
        If finestra.tipo < 1 Then
            Exit Sub
        End If

        If finestra.tipo > 8 Then
            Me.imgFin.Image = Nothing
            Me.pnlL.Visible = False
            Me.txtAw.ReadOnly = False
            Me.txtAg.ReadOnly = False
            Me.txtAp.ReadOnly = False
            Me.txtLunghG.ReadOnly = False
            Me.txtLunghP.ReadOnly = False
            Me.txtAw.BackColor = SystemColors.Window
            Me.txtAg.BackColor = SystemColors.Window
            Me.txtAp.BackColor = SystemColors.Window
            Me.txtLunghG.BackColor = SystemColors.Window
            Me.txtLunghP.BackColor = SystemColors.Window
        Else
            ' The image list is zero-based, so tipo 1 shows image 0 and tipo 8 image 7.
            Me.imgFin.Image = imlFin.Images(finestra.tipo - 1)
            Me.pnlL.Visible = True
            Me.txtAw.ReadOnly = True
            Me.txtAg.ReadOnly = True
            Me.txtAp.ReadOnly = True
            Me.txtLunghG.ReadOnly = True
            Me.txtLunghP.ReadOnly = True
            Me.txtAw.BackColor = colGrigio
            Me.lblAf.BackColor = colGrigio
            Me.txtAg.BackColor = colGrigio
            Me.txtAp.BackColor = colGrigio
            Me.txtLunghG.BackColor = colGrigio
            Me.txtLunghP.BackColor = colGrigio
            If finestra.tipo > 4 Then
                Me.pnlHg2.Visible = True
                Me.lblHg.Text = "Hg1"
            Else
                ' Forcing Hg2 to 0 keeps a value left from a previous tipo out of controllo's Hg +
                ' Hg2 check.
                finestra.Hg2 = 0
                Me.pnlHg2.Visible = False
                Me.lblHg.Text = "Hg"

            End If
            scriviA()
        End If

        Select Case finestra.bOpa
            Case 0
                Me.pnlAg.Visible = True
                Me.pnlAp.Visible = False
            Case 1
                Me.pnlAg.Visible = True
                Me.pnlAp.Visible = True
            Case 2
                Me.pnlAg.Visible = False
                Me.pnlAp.Visible = True
        End Select
        ' Setting the dimension boxes raises their TextChanged handlers, which store the values
        ' back and run scriviA, controllo and abilita; the direct-entry boxes have no such work on
        ' TextChanged, so abilita is called explicitly there.
        With finestra
            If .tipo < 9 Then
                Me.txtLw.Text = .Lw.ToString
                Me.txtHw.Text = .Hw.ToString
                Me.txtLg.Text = .Lg.ToString
                Me.txtHg1.Text = .Hg.ToString
                Me.txtHg2.Text = .Hg2.ToString
            Else
                ' Unlike scriviA, these values are written with ToString and are not rounded to
                ' two decimals.
                Me.txtAw.Text = .area.ToString
                Me.txtAg.Text = .trasp.area.ToString
                Me.txtAp.Text = .pann.area(0).ToString
                Me.lblAf.Text = .telaio.area.ToString
                Me.txtLunghG.Text = .giuntoTrasp.lungh.ToString
                Me.txtLunghP.Text = .giuntoPann.lungh.ToString

                abilita()
            End If
        End With
    End Sub

    Private Sub frmGeom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bLoading = False
    End Sub

    ''' <summary>
    ''' The area and length boxes filter keystrokes through Reali the same way as the dimension
    ''' boxes.
    ''' </summary>
    Private Sub txtA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAw.KeyPress, txtAg.KeyPress, txtAp.KeyPress, txtLunghG.KeyPress, txtLunghP.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Direct-entry values are taken on KeyUp rather than TextChanged, so text assigned by aggiorna
    ''' is not read back into finestra.
    ''' </summary>
    Private Sub txtAw_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAw.KeyUp
        finestra.area = Val(VirgPunto(Me.txtAw.Text))
        Me.lblAf.Text = finestra.telaio.area.ToString
        controllo()
        abilita()
    End Sub

    ''' <summary>
    ''' finestra.calcArea runs before telaio.area is read back, so lblAf and controllo's
    ''' negative-area check see the value after the change.
    ''' </summary>
    Private Sub txtAg_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAg.KeyUp
        finestra.trasp.area = Val(VirgPunto(Me.txtAg.Text))
        finestra.calcArea()
        Me.lblAf.Text = finestra.telaio.area.ToString
        controllo()
        abilita()
    End Sub

    Private Sub txtAp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAp.KeyUp
        finestra.pann.area(0) = Val(VirgPunto(Me.txtAp.Text))
        finestra.calcArea()
        Me.lblAf.Text = finestra.telaio.area.ToString
        controllo()
        abilita()
    End Sub

    ''' <summary>
    ''' Lengths are never colored by controllo, so only the button state is refreshed.
    ''' </summary>
    Private Sub txtLunghG_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLunghG.KeyUp
        finestra.giuntoTrasp.lungh = Val(VirgPunto(Me.txtLunghG.Text))
        abilita()
    End Sub
    Private Sub txtLunghP_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLunghP.KeyUp
        finestra.giuntoPann.lungh = Val(VirgPunto(Me.txtLunghP.Text))
        abilita()
    End Sub

    Private Sub txtLunghG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLunghG.TextChanged

    End Sub

    Private Sub txtAw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAw.TextChanged

    End Sub
End Class
