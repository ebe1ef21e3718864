''' <summary>
''' Collects the window type from the radio buttons and the material from cboMat into the shared
''' finestra, then hands over to frmGeom. Handlers do nothing until the form has first been
''' activated. Avanti becomes usable only after a material is chosen.
''' </summary>
Public Class frmTipoSerr
    ''' <summary>
    ''' Stays True from creation until the first Activated event, so changes raised while the
    ''' controls are set up are ignored.
    ''' </summary>
    Dim bLoading As Boolean = True
   
    Private Sub frmTipoSerr_Activated(ByVal sender As Object, _
                          ByVal e As System.EventArgs) _
                          Handles Me.Activated
        bLoading = False
    End Sub

    Sub New()

        InitializeComponent()
        colForm(Me)
    End Sub

   
    Private Sub rbtFin_CheckedChanged(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles rbtFin1.CheckedChanged, _
                                      rbtFin2.CheckedChanged, _
                                      rbtFin3.CheckedChanged, _
                                      rbtFin4.CheckedChanged, _
                                      rbtFin5.CheckedChanged, _
                                      rbtFin6.CheckedChanged, _
                                      rbtFin7.CheckedChanged, _
                                      rbtFin8.CheckedChanged, _
                                      rbtFin9.CheckedChanged


        'seleziona la porta a nzioni

        If bLoading Then Exit Sub

        Dim rb As RadioButton = sender

        ' CheckedChanged also fires for the button being unchecked, so only the newly checked one
        ' sets the type.
        If rb.Checked Then
            finestra.tipo = rb.Tag
            With cboMat
                ' Types below 5 offer two materials, others three. For example, Tag 3 with three
                ' items drops item 2, and Tag 6 with two items appends the mixed entry as item 2.
                If finestra.tipo < 5 Then
                    If .Items.Count > 2 Then
                        .Items.RemoveAt(2)
                    End If
                Else
                    If .Items.Count < 3 Then
                        .Items.Add("Misto trasparente/opaco")
                    End If
                End If
                .Visible = True
            End With
        End If

    End Sub


    Private Sub cboMat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMat.SelectedIndexChanged
        'seleziona il materiale
        If bLoading Then Exit Sub
        ' No material chosen, e.g. the mixed one removed by a type below 5: Avanti waits for one.
        If cboMat.SelectedIndex < 0 Then btnAvanti.Enabled = False : Exit Sub

        ' The index-to-bOpa mapping is not in order: item 1 gives 2 and item 2, the mixed entry,
        ' gives 1.
        Select Case cboMat.SelectedIndex
            Case 0
                finestra.bOpa = 0
            Case 1
                finestra.bOpa = 2
            Case 2
                finestra.bOpa = 1
        End Select
        btnAvanti.Enabled = True
    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        ' Runs only once a material has been chosen and has set bOpa.
        My.Forms.frmMainDalvovex.pnlTrasp.Visible = True
        My.Forms.frmMainDalvovex.btnGeom.BackColor = colGiallo
        My.Forms.frmGeom.Show()
        My.Forms.frmGeom.aggiorna()
        Me.Close()
    End Sub

    Private Sub frmTipoSerr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Type 1 is the default until a radio button is chosen.
        finestra.tipo = 1
    End Sub
End Class
