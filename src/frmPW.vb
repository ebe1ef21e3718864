' Checks a numeric code typed by the user against password(SN), stores it in table tc on a match,
' then opens the main form. The code sits in the shared PW variable, which txtPW_TextChanged keeps
' current and btnMem_Click reads.
Imports System.Data.OleDb

Public Class frmPW

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        End
    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        ' Continues to the main form without checking or storing any code.
        Me.Close()
        frmMainDalvovex.Show()
    End Sub

    Private Sub btnMem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMem.Click
        Dim cm As OleDbCommand

        If PW = password(SN) Then
            ' PW is a Long, so the concatenated value is a plain number; row ID=1 holds the stored
            ' code.
            cm = New OleDbCommand("UPDATE tc SET PW=" & PW & " WHERE ID=1", connUte)
            cm.ExecuteNonQuery()
            MsgBox("Codice memorizzato")
            Me.Close()
            bTest = 0
            frmMainDalvovex.Show()
        Else
            MsgBox("Codice errato")
        End If

    End Sub

    Private Sub frmPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSN.Text = SN
    End Sub

    Private Sub txtPW_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPW.KeyPress
        e.KeyChar = interi(e.KeyChar)
    End Sub

    Private Sub txtPW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPW.TextChanged
        Try
            PW = CLng(txtPW.Text)
        Catch ex As Exception
            ' Any text CLng cannot convert, such as an empty box, leaves PW at zero.
            PW = 0
        End Try
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent()
        colForm(Me)
    End Sub
End Class
