''' <summary>
''' Dialog for the description of either the current window or the current wall. bFin selects which
''' one is read and written.
''' </summary>
Public Class frmSalva

    Public bFin As Boolean
  
    ''' <summary>
    ''' A modal dialog is not disposed when closed, so it reloads the text on every activation.
    ''' </summary>
    Private Sub frmSalva_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If bFin Then
            txtDescr.Text = finestra.descr
        Else
            txtDescr.Text = parete.descr
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If bFin Then
            finestra.descr = Trim(txtDescr.Text)
        Else
            parete.descr = Trim(txtDescr.Text)
        End If
        ' Annulla also closes, so it leaves the stored description unchanged.
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub frmSalva_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call colForm(Me)
    End Sub
End Class
