<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipoSerr
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTipoSerr))
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.rbtFin8 = New System.Windows.Forms.RadioButton()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.rbtFin7 = New System.Windows.Forms.RadioButton()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.rbtFin6 = New System.Windows.Forms.RadioButton()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.rbtFin5 = New System.Windows.Forms.RadioButton()
        Me.rbtFin9 = New System.Windows.Forms.RadioButton()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.rbtFin4 = New System.Windows.Forms.RadioButton()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.rbtFin3 = New System.Windows.Forms.RadioButton()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.rbtFin2 = New System.Windows.Forms.RadioButton()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.rbtFin1 = New System.Windows.Forms.RadioButton()
        Me.cboMat = New System.Windows.Forms.ComboBox()
        Me.btnAvanti = New System.Windows.Forms.Button()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.porta4a
        Me.PictureBox9.Location = New System.Drawing.Point(178, 250)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox9.TabIndex = 18
        Me.PictureBox9.TabStop = False
        '
        'rbtFin8
        '
        Me.rbtFin8.AutoSize = True
        Me.rbtFin8.Location = New System.Drawing.Point(234, 267)
        Me.rbtFin8.Name = "rbtFin8"
        Me.rbtFin8.Size = New System.Drawing.Size(55, 17)
        Me.rbtFin8.TabIndex = 17
        Me.rbtFin8.TabStop = True
        Me.rbtFin8.Tag = "8"
        Me.rbtFin8.Text = "4 ante"
        Me.rbtFin8.UseVisualStyleBackColor = True
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.porta3a
        Me.PictureBox10.Location = New System.Drawing.Point(178, 173)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox10.TabIndex = 16
        Me.PictureBox10.TabStop = False
        '
        'rbtFin7
        '
        Me.rbtFin7.AutoSize = True
        Me.rbtFin7.Location = New System.Drawing.Point(234, 190)
        Me.rbtFin7.Name = "rbtFin7"
        Me.rbtFin7.Size = New System.Drawing.Size(55, 17)
        Me.rbtFin7.TabIndex = 15
        Me.rbtFin7.TabStop = True
        Me.rbtFin7.Tag = "7"
        Me.rbtFin7.Text = "3 ante"
        Me.rbtFin7.UseVisualStyleBackColor = True
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.porta2a
        Me.PictureBox11.Location = New System.Drawing.Point(178, 99)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox11.TabIndex = 14
        Me.PictureBox11.TabStop = False
        '
        'rbtFin6
        '
        Me.rbtFin6.AutoSize = True
        Me.rbtFin6.Location = New System.Drawing.Point(234, 116)
        Me.rbtFin6.Name = "rbtFin6"
        Me.rbtFin6.Size = New System.Drawing.Size(55, 17)
        Me.rbtFin6.TabIndex = 13
        Me.rbtFin6.TabStop = True
        Me.rbtFin6.Tag = "6"
        Me.rbtFin6.Text = "2 ante"
        Me.rbtFin6.UseVisualStyleBackColor = True
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.porta1a
        Me.PictureBox12.Location = New System.Drawing.Point(178, 34)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox12.TabIndex = 12
        Me.PictureBox12.TabStop = False
        '
        'rbtFin5
        '
        Me.rbtFin5.AutoSize = True
        Me.rbtFin5.Location = New System.Drawing.Point(234, 51)
        Me.rbtFin5.Name = "rbtFin5"
        Me.rbtFin5.Size = New System.Drawing.Size(55, 17)
        Me.rbtFin5.TabIndex = 11
        Me.rbtFin5.TabStop = True
        Me.rbtFin5.Tag = "5"
        Me.rbtFin5.Text = "1 anta"
        Me.rbtFin5.UseVisualStyleBackColor = True
        '
        'rbtFin9
        '
        Me.rbtFin9.AutoSize = True
        Me.rbtFin9.Location = New System.Drawing.Point(86, 341)
        Me.rbtFin9.Name = "rbtFin9"
        Me.rbtFin9.Size = New System.Drawing.Size(94, 17)
        Me.rbtFin9.TabIndex = 8
        Me.rbtFin9.TabStop = True
        Me.rbtFin9.Tag = "9"
        Me.rbtFin9.Text = "altra geometria"
        Me.rbtFin9.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.porta4
        Me.PictureBox5.Location = New System.Drawing.Point(30, 250)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox5.TabIndex = 7
        Me.PictureBox5.TabStop = False
        '
        'rbtFin4
        '
        Me.rbtFin4.AutoSize = True
        Me.rbtFin4.Location = New System.Drawing.Point(86, 267)
        Me.rbtFin4.Name = "rbtFin4"
        Me.rbtFin4.Size = New System.Drawing.Size(55, 17)
        Me.rbtFin4.TabIndex = 6
        Me.rbtFin4.TabStop = True
        Me.rbtFin4.Tag = "4"
        Me.rbtFin4.Text = "4 ante"
        Me.rbtFin4.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.porta3
        Me.PictureBox6.Location = New System.Drawing.Point(30, 173)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox6.TabIndex = 5
        Me.PictureBox6.TabStop = False
        '
        'rbtFin3
        '
        Me.rbtFin3.AutoSize = True
        Me.rbtFin3.Location = New System.Drawing.Point(86, 190)
        Me.rbtFin3.Name = "rbtFin3"
        Me.rbtFin3.Size = New System.Drawing.Size(55, 17)
        Me.rbtFin3.TabIndex = 4
        Me.rbtFin3.TabStop = True
        Me.rbtFin3.Tag = "3"
        Me.rbtFin3.Text = "3 ante"
        Me.rbtFin3.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.porta2
        Me.PictureBox7.Location = New System.Drawing.Point(30, 99)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox7.TabIndex = 3
        Me.PictureBox7.TabStop = False
        '
        'rbtFin2
        '
        Me.rbtFin2.AutoSize = True
        Me.rbtFin2.Location = New System.Drawing.Point(86, 116)
        Me.rbtFin2.Name = "rbtFin2"
        Me.rbtFin2.Size = New System.Drawing.Size(55, 17)
        Me.rbtFin2.TabIndex = 2
        Me.rbtFin2.TabStop = True
        Me.rbtFin2.Tag = "2"
        Me.rbtFin2.Text = "2 ante"
        Me.rbtFin2.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.porta1
        Me.PictureBox8.Location = New System.Drawing.Point(30, 34)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox8.TabIndex = 1
        Me.PictureBox8.TabStop = False
        '
        'rbtFin1
        '
        Me.rbtFin1.AutoSize = True
        Me.rbtFin1.Location = New System.Drawing.Point(86, 51)
        Me.rbtFin1.Name = "rbtFin1"
        Me.rbtFin1.Size = New System.Drawing.Size(55, 17)
        Me.rbtFin1.TabIndex = 0
        Me.rbtFin1.TabStop = True
        Me.rbtFin1.Tag = "1"
        Me.rbtFin1.Text = "1 anta"
        Me.rbtFin1.UseVisualStyleBackColor = True
        '
        'cboMat
        '
        Me.cboMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMat.FormattingEnabled = True
        Me.cboMat.Items.AddRange(New Object() {"Trasparente", "Opaca"})
        Me.cboMat.Location = New System.Drawing.Point(234, 340)
        Me.cboMat.Name = "cboMat"
        Me.cboMat.Size = New System.Drawing.Size(171, 21)
        Me.cboMat.TabIndex = 4
        '
        'btnAvanti
        '
        Me.btnAvanti.Enabled = False
        Me.btnAvanti.Location = New System.Drawing.Point(325, 34)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(80, 40)
        Me.btnAvanti.TabIndex = 5
        Me.btnAvanti.Text = "Avanti"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'frmTipoSerr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(429, 397)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.rbtFin8)
        Me.Controls.Add(Me.cboMat)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.rbtFin7)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.rbtFin1)
        Me.Controls.Add(Me.rbtFin6)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.rbtFin2)
        Me.Controls.Add(Me.rbtFin5)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.rbtFin9)
        Me.Controls.Add(Me.rbtFin3)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.rbtFin4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTipoSerr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tipo di serramento"
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbtFin9 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtFin4 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtFin3 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtFin2 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtFin1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtFin8 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtFin7 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtFin6 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtFin5 As System.Windows.Forms.RadioButton
    Friend WithEvents cboMat As System.Windows.Forms.ComboBox
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
End Class
