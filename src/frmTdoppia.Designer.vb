<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTdoppia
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTdoppia))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblT = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.rbtCp0 = New System.Windows.Forms.RadioButton
        Me.rbtCp1 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblCpDec0 = New System.Windows.Forms.Label
        Me.lblCp0 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblCP1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblCpDec1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(81, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Temperatura"
        '
        'lblT
        '
        Me.lblT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblT.Location = New System.Drawing.Point(163, 30)
        Me.lblT.Name = "lblT"
        Me.lblT.Size = New System.Drawing.Size(50, 20)
        Me.lblT.TabIndex = 1
        Me.lblT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(219, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "°C"
        '
        'rbtCp0
        '
        Me.rbtCp0.AutoSize = True
        Me.rbtCp0.Location = New System.Drawing.Point(48, 73)
        Me.rbtCp0.Name = "rbtCp0"
        Me.rbtCp0.Size = New System.Drawing.Size(100, 17)
        Me.rbtCp0.TabIndex = 3
        Me.rbtCp0.TabStop = True
        Me.rbtCp0.Tag = "0"
        Me.rbtCp0.Text = "Calore specifico"
        Me.rbtCp0.UseVisualStyleBackColor = True
        '
        'rbtCp1
        '
        Me.rbtCp1.AutoSize = True
        Me.rbtCp1.Location = New System.Drawing.Point(48, 109)
        Me.rbtCp1.Name = "rbtCp1"
        Me.rbtCp1.Size = New System.Drawing.Size(100, 17)
        Me.rbtCp1.TabIndex = 4
        Me.rbtCp1.TabStop = True
        Me.rbtCp1.Tag = "1"
        Me.rbtCp1.Text = "Calore specifico"
        Me.rbtCp1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(291, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "kJ/kg K"
        '
        'lblCpDec0
        '
        Me.lblCpDec0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCpDec0.Location = New System.Drawing.Point(235, 71)
        Me.lblCpDec0.Name = "lblCpDec0"
        Me.lblCpDec0.Size = New System.Drawing.Size(50, 20)
        Me.lblCpDec0.TabIndex = 6
        Me.lblCpDec0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCp0
        '
        Me.lblCp0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCp0.Location = New System.Drawing.Point(163, 71)
        Me.lblCp0.Name = "lblCp0"
        Me.lblCp0.Size = New System.Drawing.Size(50, 20)
        Me.lblCp0.TabIndex = 8
        Me.lblCp0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(219, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(10, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(219, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "-"
        '
        'lblCP1
        '
        Me.lblCP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCP1.Location = New System.Drawing.Point(163, 107)
        Me.lblCP1.Name = "lblCP1"
        Me.lblCP1.Size = New System.Drawing.Size(50, 20)
        Me.lblCP1.TabIndex = 12
        Me.lblCP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(291, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "kJ/kg K"
        '
        'lblCpDec1
        '
        Me.lblCpDec1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCpDec1.Location = New System.Drawing.Point(235, 107)
        Me.lblCpDec1.Name = "lblCpDec1"
        Me.lblCpDec1.Size = New System.Drawing.Size(50, 20)
        Me.lblCpDec1.TabIndex = 10
        Me.lblCpDec1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(146, 156)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmTdoppia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 221)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblCP1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblCpDec1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblCp0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCpDec0)
        Me.Controls.Add(Me.rbtCp1)
        Me.Controls.Add(Me.rbtCp0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblT)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTdoppia"
        Me.Text = "Verifica valori"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblT As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbtCp0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCp1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCpDec0 As System.Windows.Forms.Label
    Friend WithEvents lblCp0 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCP1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCpDec1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
