<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGiunti
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è necessaria per Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkMiglio = New System.Windows.Forms.CheckBox()
        Me.grpVetro = New System.Windows.Forms.GroupBox()
        Me.btnCalcPsi = New System.Windows.Forms.Button()
        Me.txtPsiG = New System.Windows.Forms.TextBox()
        Me.lblLg = New System.Windows.Forms.Label()
        Me.grpPannello = New System.Windows.Forms.GroupBox()
        Me.lblLp = New System.Windows.Forms.Label()
        Me.txtPsiP = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grpVetro.SuspendLayout()
        Me.grpPannello.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lunghezza"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(200, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "m"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Trasmitanza lineare"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(202, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "W/mK"
        '
        'chkMiglio
        '
        Me.chkMiglio.AutoSize = True
        Me.chkMiglio.Location = New System.Drawing.Point(172, 97)
        Me.chkMiglio.Name = "chkMiglio"
        Me.chkMiglio.Size = New System.Drawing.Size(92, 43)
        Me.chkMiglio.TabIndex = 6
        Me.chkMiglio.Text = "Distanziatori " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "termicamente " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "migliorati"
        Me.chkMiglio.UseVisualStyleBackColor = True
        '
        'grpVetro
        '
        Me.grpVetro.Controls.Add(Me.btnCalcPsi)
        Me.grpVetro.Controls.Add(Me.txtPsiG)
        Me.grpVetro.Controls.Add(Me.lblLg)
        Me.grpVetro.Controls.Add(Me.chkMiglio)
        Me.grpVetro.Controls.Add(Me.Label4)
        Me.grpVetro.Controls.Add(Me.Label3)
        Me.grpVetro.Controls.Add(Me.Label2)
        Me.grpVetro.Controls.Add(Me.Label1)
        Me.grpVetro.Location = New System.Drawing.Point(30, 30)
        Me.grpVetro.Name = "grpVetro"
        Me.grpVetro.Size = New System.Drawing.Size(282, 150)
        Me.grpVetro.TabIndex = 7
        Me.grpVetro.TabStop = False
        Me.grpVetro.Text = "Giunzione vetro/telaio"
        '
        'btnCalcPsi
        '
        Me.btnCalcPsi.Location = New System.Drawing.Point(46, 96)
        Me.btnCalcPsi.Name = "btnCalcPsi"
        Me.btnCalcPsi.Size = New System.Drawing.Size(94, 47)
        Me.btnCalcPsi.TabIndex = 9
        Me.btnCalcPsi.Text = "Calcolo secondo UNI EN ISO 10077-1"
        Me.btnCalcPsi.UseVisualStyleBackColor = True
        '
        'txtPsiG
        '
        Me.txtPsiG.Location = New System.Drawing.Point(145, 71)
        Me.txtPsiG.Name = "txtPsiG"
        Me.txtPsiG.Size = New System.Drawing.Size(50, 20)
        Me.txtPsiG.TabIndex = 8
        '
        'lblLg
        '
        Me.lblLg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLg.Location = New System.Drawing.Point(145, 37)
        Me.lblLg.Name = "lblLg"
        Me.lblLg.Size = New System.Drawing.Size(50, 20)
        Me.lblLg.TabIndex = 7
        '
        'grpPannello
        '
        Me.grpPannello.Controls.Add(Me.lblLp)
        Me.grpPannello.Controls.Add(Me.txtPsiP)
        Me.grpPannello.Controls.Add(Me.Label5)
        Me.grpPannello.Controls.Add(Me.Label6)
        Me.grpPannello.Controls.Add(Me.Label7)
        Me.grpPannello.Controls.Add(Me.Label8)
        Me.grpPannello.Location = New System.Drawing.Point(330, 30)
        Me.grpPannello.Name = "grpPannello"
        Me.grpPannello.Size = New System.Drawing.Size(282, 150)
        Me.grpPannello.TabIndex = 8
        Me.grpPannello.TabStop = False
        Me.grpPannello.Text = "Giunzione pannello/telaio"
        '
        'lblLp
        '
        Me.lblLp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLp.Location = New System.Drawing.Point(144, 36)
        Me.lblLp.Name = "lblLp"
        Me.lblLp.Size = New System.Drawing.Size(50, 20)
        Me.lblLp.TabIndex = 8
        '
        'txtPsiP
        '
        Me.txtPsiP.Location = New System.Drawing.Point(144, 70)
        Me.txtPsiP.Name = "txtPsiP"
        Me.txtPsiP.Size = New System.Drawing.Size(50, 20)
        Me.txtPsiP.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(202, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "W/mK"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(42, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Trasmitanza lineare"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(200, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "m"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(42, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Lunghezza"
        '
        'frmGiunti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(729, 363)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpPannello)
        Me.Controls.Add(Me.grpVetro)
        Me.Name = "frmGiunti"
        Me.Text = "Giunti"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpVetro.ResumeLayout(False)
        Me.grpVetro.PerformLayout()
        Me.grpPannello.ResumeLayout(False)
        Me.grpPannello.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkMiglio As System.Windows.Forms.CheckBox
    Friend WithEvents grpVetro As System.Windows.Forms.GroupBox
    Friend WithEvents grpPannello As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPsiP As System.Windows.Forms.TextBox
    Friend WithEvents lblLg As System.Windows.Forms.Label
    Friend WithEvents lblLp As System.Windows.Forms.Label
    Friend WithEvents txtPsiG As System.Windows.Forms.TextBox
    Friend WithEvents btnCalcPsi As System.Windows.Forms.Button
End Class
