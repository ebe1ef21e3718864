' Edits the clsConvLambda instance held in convLambda. Each input handler writes one property
' (lambdaD, tipo, Tprog or fT) and then redraws lblLambdaP from lambdaP with four decimals. On
' every activation, carica copies the object's values back into the controls, and assigning those
' controls fires the same handlers. Cancel zeroes lambdaD before closing, while Insert closes with
' the values left as edited.
Imports it.anit.base

Public Class frmConvLambda


    Public convLambda As New clsConvLambda

    Public Sub New()



        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata InitializeComponent().
        colForm(Me)
    End Sub


    Private Sub btnAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnn.Click

        ' Cancel changes only lambdaD; any other edits already written stay in convLambda.
        Me.convLambda.lambdaD = 0

        Me.Close()
    End Sub

    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtT.KeyPress, txtLambdaD.KeyPress, txtFt.KeyPress


        ' The same filter serves all three numeric boxes, and Reali's result replaces the typed
        ' character.
        e.KeyChar = Reali(e.KeyChar)


    End Sub

    Private Sub txtLambdaD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLambdaD.TextChanged

        ' Val reads the leading number and yields 0 for empty text.
        Me.convLambda.lambdaD = Val(VirgPunto(Me.txtLambdaD.Text))
        Me.lblLambdaP.Text = Format(Me.convLambda.lambdaP, "0.0000")

    End Sub

    Private Sub txtFt_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFt.KeyUp

        ' This runs on KeyUp, not TextChanged, so the code's own txtFt.Text assignments never
        ' write fT back; only typing does.
        Me.convLambda.fT = Val(VirgPunto(Me.txtFt.Text))

        Me.lblLambdaP.Text = Format(Me.convLambda.lambdaP, "0.0000")
    End Sub

    Private Sub cboMat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMat.SelectedIndexChanged

        ' The combo index starts at 0 while tipo starts at 1, so index 0 gives tipo 1; carica
        ' applies the inverse.
        Me.convLambda.tipo = Me.cboMat.SelectedIndex + 1
        ' fT is read after tipo is set, so the box shows whatever fT holds after the change.
        Me.txtFt.Text = Me.convLambda.fT.ToString
        Me.lblLambdaP.Text = Format(Me.convLambda.lambdaP, "0.0000")
    End Sub

    Private Sub txtT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtT.TextChanged

        Me.convLambda.Tprog = Val(VirgPunto(Me.txtT.Text))
        Me.lblLambdaP.Text = Format(Me.convLambda.lambdaP, "0.0000")
    End Sub

    Private Sub btnIns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIns.Click

        Me.Close()

    End Sub

    Private Sub frmConvLambda_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' This runs on every activation, not just the first, so the controls are reloaded whenever
        ' the form regains focus.
        Me.carica()
    End Sub
    Private Sub carica()
        With Me.convLambda
            ' Setting txtLambdaD, cboMat and txtT here fires their change handlers, which write
            ' the values back into convLambda.
            Me.txtLambdaD.Text = .lambdaD.ToString
            Me.cboMat.SelectedIndex = .tipo - 1


            Me.txtT.Text = .Tprog.ToString
            Me.txtFt.Text = .fT.ToString

            Me.lblLambdaP.Text = Format(.lambdaP, "0.0000")
        End With
    End Sub

    Private Sub frmConvLambda_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
End Class
