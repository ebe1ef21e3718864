''' <summary>
''' Edits the frame data in finestra.telaio (material index, thickness, U value and four areas),
''' writing each change back to telaio as it is made. aggiorna copies telaio into the controls each
''' time the form is shown or activated. Setting those controls runs the same change handlers a user
''' would trigger. Choosing a material group resets indMat and U, a subtype radio sets indMat from
''' its Tag, the thickness boxes turn millimetres into metres in spess, and the area boxes store and
''' cross-check areas. Apart from the reset to zero, U is set only through txtUf_TextChanged, so
''' every handler that rewrites txtUf also updates U.
''' </summary>
Public Class frmTelai

    ''' <summary>
    ''' True from construction until Load runs. While it is set, every handler that tests it returns
    ''' at once, so the control states applied by InitializeComponent change nothing in telaio.
    ''' </summary>
    Private bLoading As Boolean = True

    ''' <summary>
    ''' Pushes telaio into the controls. Each assignment here may raise a change handler that writes
    ''' telaio back, so the two restore steps at the end must stay last.
    ''' </summary>
    Private Sub aggiorna()
        Dim lU As Double, lMat As Integer
        ' Setting the material radio buttons below raises rbtMat_CheckedChanged once Load has run,
        ' which sets U and indMat to 0 and clears txtUf. Both are kept here and written back at the end.
        lU = finestra.telaio.U
        lMat = finestra.telaio.indMat

        'Materiale
        Select Case finestra.telaio.indMat
            Case 1
                'Plastica poliuretano
                rbtMatPla.Checked = True
                rbtPla1.Checked = True
            Case 2
                'Plastica pvc 2 camere
                rbtMatPla.Checked = True
                rbtPla2.Checked = True
            Case 3
                'Plastica pvc 3 camere
                rbtMatPla.Checked = True
                rbtPla3.Checked = True
            Case 4
                'Legno duro
                rbtMatLeg.Checked = True
                ' spess is kept in metres and shown in whole millimetres, e.g. 0.068 gives 68.
                ' Setting the text raises txtDlegno_TextChanged, which stores 68 / 1000 back into
                ' spess.
                txtDlegno.Text = Format(finestra.telaio.spess * 1000#, "0")
                ' Checked after the thickness text is set, so rbtLegno_CheckedChanged reads the
                ' new text when it recomputes spess.
                rbtLegnoDuro.Checked = True
            Case 5
                'Legno tenero
                rbtMatLeg.Checked = True
                txtDlegno.Text = Format(finestra.telaio.spess * 1000#, "0")
                rbtLegnoTen.Checked = True
            Case 6
                'Metallo senza taglio termico
                rbtMatMet.Checked = True
                rbtMetSenza.Checked = True
            Case 7
                'Metallo con taglio termico
                rbtMatMet.Checked = True
                ' Set before rbtMetCon is checked, because rbtMet_CheckedChanged reads txtDmet for
                ' Tag 7.
                txtDmet.Text = Format(finestra.telaio.spess * 1000#, "0")
                rbtMetCon.Checked = True
        End Select

        'Geometria
        lblArea.Text = Format(finestra.telaio.area, "0.00")
        txtAfe.Text = Format(finestra.telaio.Afe, "0.00")
        txtAfde.Text = Format(finestra.telaio.Afde, "0.00")
        txtAfi.Text = Format(finestra.telaio.Afi, "0.00")
        txtAfdi.Text = Format(finestra.telaio.Afdi, "0.00")

        ' Must follow every control assignment above, so the indMat left by any handler they
        ' raised is overwritten.
        finestra.telaio.indMat = lMat
        ' Goes through txtUf_TextChanged, so U comes back as the two-decimal text, e.g. 0.876 is
        ' stored as 0.88.
        txtUf.Text = Format(lU, "0.00")
    End Sub

    ''' <summary>
    ''' Refreshes the controls from telaio whenever the form is activated or made visible. Hiding
    ''' also raises VisibleChanged, and that call returns before touching any control.
    ''' </summary>
    Private Sub frmTelai_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        If Not Me.Visible Then Return
        aggiorna()
    End Sub


    Private Sub frmTelai_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        bLoading = False
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the same instance, with bLoading already False, is shown again
    ''' later and refreshed by aggiorna.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Serves the three material-group radios. All subtype groups are hidden first, and then only
    ''' the group picked by the checked radio's Tag is shown again.
    ''' </summary>
    Private Sub rbtMat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtMatMet.CheckedChanged, rbtMatLeg.CheckedChanged, rbtMatPla.CheckedChanged
        If bLoading Then Exit Sub

        grpLegno.Visible = False
        grpMet.Visible = False
        grpPlast.Visible = False

        Dim oRb As RadioButton
        oRb = CType(sender, RadioButton)
        ' The radio being unchecked raises this handler too. The hiding above runs for both
        ' radios, but only the checked one resets the state.
        If oRb.Checked Then
            ' Zero means no subtype chosen yet. The subtype handlers set it again from their Tag, so
            ' no subtype stays checked from before: choosing it again must raise its handler.
            finestra.telaio.indMat = 0
            rbtPla1.Checked = False : rbtPla2.Checked = False : rbtPla3.Checked = False
            rbtLegnoDuro.Checked = False : rbtLegnoTen.Checked = False
            rbtMetCon.Checked = False : rbtMetSenza.Checked = False
            ' Tag is converted to Integer. Any value outside 1 to 3 leaves every subtype group
            ' hidden.
            Select Case CType(oRb.Tag, Integer)
                Case 1
                    'plastica
                    grpPlast.Visible = True
                Case 2
                    'legno
                    grpLegno.Visible = True
                Case 3
                    'metallo
                    grpMet.Visible = True
            End Select
            ' U is zeroed directly rather than through txtUf, because clearing txtUf never reaches
            ' U.
            finestra.telaio.U = 0
            txtUf.Text = ""
        End If
    End Sub

    Private Sub rbtMet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtMetCon.CheckedChanged, rbtMetSenza.CheckedChanged
        If bLoading Then Exit Sub

        Dim oRb As RadioButton
        oRb = CType(sender, RadioButton)
        If oRb.Checked Then
            ' Tag 7 is the case that aggiorna maps to the metal with thermal break. Only that
            ' radio shows the thickness panel and reads spess from txtDmet; the other metal radio
            ' keeps whatever spess was last set.
            finestra.telaio.indMat = oRb.Tag
            If finestra.telaio.indMat = 7 Then
                pnlSpessMet.Visible = True
                finestra.telaio.spess = Val(VirgPunto(txtDmet.Text)) / 1000#
            Else
                pnlSpessMet.Visible = False
            End If
            txtUf.Text = Format(finestra.telaio.U, "0.00")
        End If

    End Sub

    ''' <summary>
    ''' Converts the millimetre text to metres, e.g. 68 gives 0.068. It has no bLoading test and
    ''' runs whichever material is chosen, including during aggiorna.
    ''' </summary>
    Private Sub txtDlegno_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDlegno.TextChanged
        finestra.telaio.spess = Val(VirgPunto(txtDlegno.Text)) / 1000#
        txtUf.Text = Format(finestra.telaio.U, "0.00")
    End Sub

    ''' <summary>
    ''' Each typed character in either thickness box is replaced by what Reali returns before the
    ''' box receives it.
    ''' </summary>
    Private Sub txtD_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDlegno.KeyPress, txtDmet.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Same conversion as txtDlegno_TextChanged, applied to the metal box, e.g. 5 gives 0.005.
    ''' </summary>
    Private Sub txtDmet_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDmet.TextChanged
        finestra.telaio.spess = Val(VirgPunto(txtDmet.Text)) / 1000#
        txtUf.Text = Format(finestra.telaio.U, "0.00")
    End Sub


    ''' <summary>
    ''' Sets the MDI parent and calls colForm after InitializeComponent, while bLoading is still
    ''' True.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MdiParent = frmMainDalvovex
        colForm(Me)

    End Sub

    Private Sub rbtPla_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtPla1.CheckedChanged, rbtPla2.CheckedChanged, rbtPla3.CheckedChanged
        If bLoading Then Exit Sub

        Dim oRb As RadioButton
        oRb = CType(sender, RadioButton)
        If oRb.Checked Then
            ' The plastic radios carry indMat 1 to 3 in their Tag, matching aggiorna's cases, and
            ' no thickness is read for them.
            finestra.telaio.indMat = CType(oRb.Tag, Integer)
            ' Unlike the other handlers, this writes U with ToString instead of the two-decimal
            ' format, and txtUf_TextChanged then parses that text.
            txtUf.Text = finestra.telaio.U.ToString
        End If
    End Sub
    Private Sub rbtLegno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtLegnoTen.CheckedChanged, rbtLegnoDuro.CheckedChanged
        If bLoading Then Exit Sub

        Dim oRb As RadioButton
        oRb = CType(sender, RadioButton)
        If oRb.Checked Then
            finestra.telaio.indMat = CType(oRb.Tag, Integer)
            ' spess is recomputed here as well, because the wood thickness may have been typed
            ' before a subtype was picked.
            finestra.telaio.spess = Val(VirgPunto(txtDlegno.Text)) / 1000#
            txtUf.Text = Format(finestra.telaio.U, "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Parses the box whose Tag picks the area (1 Afe, 2 Afde, 3 Afi, 4 Afdi), stores it and checks
    ''' it. Of the area handlers, only this one reads box text into telaio.
    ''' </summary>
    Private Sub txtA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAfe.KeyUp, txtAfi.KeyUp, txtAfde.KeyUp, txtAfdi.KeyUp
        If bLoading Then Exit Sub

        Dim bErr As Boolean = False
        Dim txt As TextBox
        txt = CType(sender, TextBox)
        Select Case CType(txt.Tag, Integer)
            Case 1
                'Afe
                'Area
                finestra.telaio.Afe = Val(VirgPunto(txt.Text))
                ' A projected area may exceed the frame area by up to 0.011. With area 1.50, Afe
                ' 1.51 passes and 1.52 fails.
                If finestra.telaio.Afe > (finestra.telaio.area + 0.011) Then
                    errArea.SetError(txt, "L'area proiettata non può essere maggiore dell'area del telaio")
                    bErr = True
                Else
                    errArea.SetError(txt, "")
                End If
            Case 2
                'Afde
                'Area
                finestra.telaio.Afde = Val(VirgPunto(txt.Text))
                ' The area must be above zero, so text that Val reads as 0, such as an empty box,
                ' fails here.
                If finestra.telaio.Afde <= 0 Then
                    errArea.SetError(txt, "Inserire un valore positivo")
                    bErr = True
                Else
                    errArea.SetError(txt, "")
                End If
            Case 3
                'Afi
                'Area
                finestra.telaio.Afi = Val(VirgPunto(txt.Text))
                If finestra.telaio.Afi > (finestra.telaio.area + 0.011) Then
                    errArea.SetError(txt, "L'area proiettata non può essere maggiore dell'area del telaio")
                    bErr = True
                Else
                    errArea.SetError(txt, "")
                End If
            Case 4
                'Afdi
                'Area
                finestra.telaio.Afdi = Val(VirgPunto(txt.Text))
                If finestra.telaio.Afdi <= 0 Then
                    errArea.SetError(txt, "Inserire un valore positivo")
                    bErr = True
                Else
                    errArea.SetError(txt, "")
                End If
        End Select

        ' Runs whichever box fired. Afe may not exceed Afde, e.g. Afe 1.2 with Afde 1.0 marks both
        ' boxes.
        If finestra.telaio.Afe > finestra.telaio.Afde Then
            errArea.SetError(txtAfde, "L'area proiettata non può essere maggiore dell'area sviluppata")
            errArea.SetError(txtAfe, "L'area proiettata non può essere maggiore dell'area sviluppata")
            bErr = True
        Else
            ' Each box keeps the message of its own check above.
            If finestra.telaio.Afde > 0 Then errArea.SetError(txtAfde, "")
            If finestra.telaio.Afe <= (finestra.telaio.area + 0.011) Then errArea.SetError(txtAfe, "")
        End If

        ' Same pair check, for Afi against Afdi.
        If finestra.telaio.Afi > finestra.telaio.Afdi Then
            errArea.SetError(txtAfdi, "L'area proiettata non può essere maggiore dell'area sviluppata")
            errArea.SetError(txtAfi, "L'area proiettata non può essere maggiore dell'area sviluppata")
            bErr = True
        Else
            If finestra.telaio.Afdi > 0 Then errArea.SetError(txtAfdi, "")
            If finestra.telaio.Afi <= (finestra.telaio.area + 0.011) Then errArea.SetError(txtAfi, "")
        End If

        ' An area error empties txtUf but keeps U: txtUf_TextChanged ignores an empty box.
        If bErr Then
            txtUf.Text = ""
        Else
            txtUf.Text = Format(finestra.telaio.U, "0.00")
        End If

    End Sub

    ''' <summary>
    ''' Repeats the KeyUp checks without parsing any text. It validates what telaio already holds,
    ''' so text written by aggiorna is checked against the values it came from.
    ''' </summary>
    Private Sub txtA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAfe.TextChanged, txtAfi.TextChanged, txtAfde.TextChanged, txtAfdi.TextChanged
        If bLoading Then Exit Sub

        Dim bErr As Boolean = False
        Dim txt As TextBox
        txt = CType(sender, TextBox)
        Select Case CType(txt.Tag, Integer)
            Case 1
                'Afe
                'Area
                If finestra.telaio.Afe > (finestra.telaio.area + 0.011) Then
                    errArea.SetError(txt, "L'area proiettata non può essere maggiore dell'area del telaio")
                    bErr = True
                Else
                    errArea.SetError(txt, "")
                End If
            Case 2
                'Afde
                'Area
                If finestra.telaio.Afde <= 0 Then
                    errArea.SetError(txt, "Inserire un valore positivo")
                    bErr = True
                Else
                    errArea.SetError(txt, "")
                End If
            Case 3
                'Afi
                'Area
                If finestra.telaio.Afi > (finestra.telaio.area + 0.011) Then
                    errArea.SetError(txt, "L'area proiettata non può essere maggiore dell'area del telaio")
                    bErr = True
                Else
                    errArea.SetError(txt, "")
                End If
            Case 4
                'Afdi
                'Area
                If finestra.telaio.Afdi <= 0 Then
                    errArea.SetError(txt, "Inserire un valore positivo")
                    bErr = True
                Else
                    errArea.SetError(txt, "")
                End If
        End Select

        If finestra.telaio.Afe > finestra.telaio.Afde Then
            errArea.SetError(txtAfde, "L'area proiettata non può essere maggiore dell'area sviluppata")
            errArea.SetError(txtAfe, "L'area proiettata non può essere maggiore dell'area sviluppata")
            bErr = True
        Else
            ' Each box keeps the message of its own check above.
            If finestra.telaio.Afde > 0 Then errArea.SetError(txtAfde, "")
            If finestra.telaio.Afe <= (finestra.telaio.area + 0.011) Then errArea.SetError(txtAfe, "")
        End If

        If finestra.telaio.Afi > finestra.telaio.Afdi Then
            errArea.SetError(txtAfdi, "L'area proiettata non può essere maggiore dell'area sviluppata")
            errArea.SetError(txtAfi, "L'area proiettata non può essere maggiore dell'area sviluppata")
            bErr = True
        Else
            If finestra.telaio.Afdi > 0 Then errArea.SetError(txtAfdi, "")
            If finestra.telaio.Afi <= (finestra.telaio.area + 0.011) Then errArea.SetError(txtAfi, "")
        End If

        ' Same rule for txtUf as in txtA_KeyUp: an error empties the box, otherwise U is shown
        ' with two decimals.
        If bErr Then
            txtUf.Text = ""
        Else
            txtUf.Text = Format(finestra.telaio.U, "0.00")
        End If

    End Sub

    ''' <summary>
    ''' Same character filter through Reali as the thickness boxes.
    ''' </summary>
    Private Sub txtUf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUf.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub txtUf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUf.TextChanged
        ' Every write to txtUf lands here but clearing it, which an area error does and which
        ' leaves U as it was. A formatted value rounds U to two decimals, e.g. 1.234 becomes 1.23.
        If txtUf.Text <> "" Then finestra.telaio.U = Val(VirgPunto(txtUf.Text))
    End Sub

End Class
