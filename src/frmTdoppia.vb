''' <summary>
''' Two-option dialog: picking a radio button stores its Tag in scelta and enables OK.
''' </summary>
Public Class frmTdoppia
    Public scelta As Byte

    Private Sub rbtCp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtCp0.CheckedChanged, rbtCp1.CheckedChanged
        Dim rbt As RadioButton = DirectCast(sender, RadioButton)
        ' Unchecking also raises this event, so only the newly checked button counts.
        If rbt.Checked Then
            scelta = rbt.Tag
            btnOK.Enabled = True
        End If
    End Sub
    
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Hiding, not closing, leaves scelta readable by the caller.
        Me.Hide()
    End Sub
End Class
