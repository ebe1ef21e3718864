<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClima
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboProv = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboCom = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblReg = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblGG = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblZC = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblIms = New System.Windows.Forms.Label()
        Me.grpMesi = New System.Windows.Forms.GroupBox()
        Me.grdMesi = New System.Windows.Forms.DataGridView()
        Me.clnTe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnPe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnRisc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.grpMesi.SuspendLayout()
        CType(Me.grdMesi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboProv)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboCom)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblReg)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblGG)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblZC)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblIms)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(657, 120)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Località"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.Text = "Provincia"
        '
        'cboProv
        '
        Me.cboProv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProv.FormattingEnabled = True
        Me.cboProv.Location = New System.Drawing.Point(80, 30)
        Me.cboProv.Name = "cboProv"
        Me.cboProv.Size = New System.Drawing.Size(200, 21)
        Me.cboProv.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(300, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.Text = "Comune"
        '
        'cboCom
        '
        Me.cboCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCom.FormattingEnabled = True
        Me.cboCom.Location = New System.Drawing.Point(360, 30)
        Me.cboCom.Name = "cboCom"
        Me.cboCom.Size = New System.Drawing.Size(270, 21)
        Me.cboCom.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.Text = "Regione"
        '
        'lblReg
        '
        Me.lblReg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReg.Location = New System.Drawing.Point(80, 72)
        Me.lblReg.Name = "lblReg"
        Me.lblReg.Size = New System.Drawing.Size(110, 20)
        Me.lblReg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(205, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.Text = "Gradi giorno"
        '
        'lblGG
        '
        Me.lblGG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGG.Location = New System.Drawing.Point(275, 72)
        Me.lblGG.Name = "lblGG"
        Me.lblGG.Size = New System.Drawing.Size(50, 20)
        Me.lblGG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(340, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.Text = "Zona climatica"
        '
        'lblZC
        '
        Me.lblZC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZC.Location = New System.Drawing.Point(422, 72)
        Me.lblZC.Name = "lblZC"
        Me.lblZC.Size = New System.Drawing.Size(30, 20)
        Me.lblZC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(470, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.Text = "Ims [W/m²]"
        '
        'lblIms
        '
        Me.lblIms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIms.Location = New System.Drawing.Point(580, 72)
        Me.lblIms.Name = "lblIms"
        Me.lblIms.Size = New System.Drawing.Size(50, 20)
        Me.lblIms.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpMesi
        '
        Me.grpMesi.Controls.Add(Me.grdMesi)
        Me.grpMesi.Location = New System.Drawing.Point(12, 152)
        Me.grpMesi.Name = "grpMesi"
        Me.grpMesi.Size = New System.Drawing.Size(657, 390)
        Me.grpMesi.TabIndex = 3
        Me.grpMesi.TabStop = False
        Me.grpMesi.Text = "Dati climatici mensili (UNI 10349) e periodo di riscaldamento (DPR 412/93)"
        '
        'grdMesi
        '
        Me.grdMesi.AllowUserToAddRows = False
        Me.grdMesi.AllowUserToDeleteRows = False
        Me.grdMesi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdMesi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMesi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clnTe, Me.clnPe, Me.clnRisc})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMesi.DefaultCellStyle = DataGridViewCellStyle1
        Me.grdMesi.Location = New System.Drawing.Point(25, 25)
        Me.grdMesi.Name = "grdMesi"
        Me.grdMesi.ReadOnly = True
        Me.grdMesi.RowHeadersWidth = 110
        Me.grdMesi.Size = New System.Drawing.Size(565, 350)
        Me.grdMesi.TabIndex = 4
        '
        'clnTe
        '
        Me.clnTe.HeaderText = "Temperatura media [°C]"
        Me.clnTe.Name = "clnTe"
        Me.clnTe.ReadOnly = True
        Me.clnTe.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clnTe.Width = 150
        '
        'clnPe
        '
        Me.clnPe.HeaderText = "Pressione di vapore [Pa]"
        Me.clnPe.Name = "clnPe"
        Me.clnPe.ReadOnly = True
        Me.clnPe.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clnPe.Width = 150
        '
        'clnRisc
        '
        Me.clnRisc.HeaderText = "Giorni di riscaldamento"
        Me.clnRisc.Name = "clnRisc"
        Me.clnRisc.ReadOnly = True
        Me.clnRisc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clnRisc.Width = 150
        '
        'frmClima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpMesi)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmClima"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati climatici"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpMesi.ResumeLayout(False)
        CType(Me.grdMesi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboProv As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblZC As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblIms As System.Windows.Forms.Label
    Friend WithEvents grpMesi As System.Windows.Forms.GroupBox
    Friend WithEvents grdMesi As System.Windows.Forms.DataGridView
    Friend WithEvents clnTe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnPe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clnRisc As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
