<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFattTemp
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblLoc = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grdMesi = New System.Windows.Forms.DataGridView()
        Me.colTsup100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFatt100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTsup80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFatt80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grdRis = New System.Windows.Forms.DataGridView()
        Me.colRis100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRis80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblVerifica = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdMesi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdRis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblLoc)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.grdMesi)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(657, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fattore di temperatura"
        '
        'lblLoc
        '
        Me.lblLoc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLoc.Location = New System.Drawing.Point(74, 28)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.Size = New System.Drawing.Size(264, 20)
        Me.lblLoc.TabIndex = 1
        Me.lblLoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Località"
        '
        'grdMesi
        '
        Me.grdMesi.AllowUserToAddRows = False
        Me.grdMesi.AllowUserToDeleteRows = False
        Me.grdMesi.AllowUserToResizeRows = False
        Me.grdMesi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdMesi.ColumnHeadersDefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMesi.ColumnHeadersHeight = 48
        Me.grdMesi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdMesi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTsup100, Me.colFatt100, Me.colTsup80, Me.colFatt80})
        Me.grdMesi.Location = New System.Drawing.Point(22, 62)
        Me.grdMesi.Name = "grdMesi"
        Me.grdMesi.ReadOnly = True
        Me.grdMesi.RowHeadersWidth = 100
        Me.grdMesi.Size = New System.Drawing.Size(620, 255)
        Me.grdMesi.TabIndex = 2
        '
        'colTsup100
        '
        Me.colTsup100.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTsup100.HeaderText = "Rischio condensa: temperatura minima superficiale [°C]"
        Me.colTsup100.Name = "colTsup100"
        Me.colTsup100.ReadOnly = True
        Me.colTsup100.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colTsup100.Width = 125
        '
        'colFatt100
        '
        Me.colFatt100.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colFatt100.HeaderText = "Rischio condensa: fattore di temperatura"
        Me.colFatt100.Name = "colFatt100"
        Me.colFatt100.ReadOnly = True
        Me.colFatt100.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colFatt100.Width = 125
        '
        'colTsup80
        '
        Me.colTsup80.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTsup80.HeaderText = "Rischio muffe: temperatura minima superficiale [°C]"
        Me.colTsup80.Name = "colTsup80"
        Me.colTsup80.ReadOnly = True
        Me.colTsup80.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colTsup80.Width = 125
        '
        'colFatt80
        '
        Me.colFatt80.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colFatt80.HeaderText = "Rischio muffe: fattore di temperatura"
        Me.colFatt80.Name = "colFatt80"
        Me.colFatt80.ReadOnly = True
        Me.colFatt80.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colFatt80.Width = 125
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grdRis)
        Me.GroupBox2.Controls.Add(Me.lblVerifica)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 362)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(657, 200)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Verifica del rischio di formazione di muffe superficiali"
        '
        'grdRis
        '
        Me.grdRis.AllowUserToAddRows = False
        Me.grdRis.AllowUserToDeleteRows = False
        Me.grdRis.AllowUserToResizeRows = False
        Me.grdRis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdRis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRis100, Me.colRis80})
        Me.grdRis.Location = New System.Drawing.Point(22, 25)
        Me.grdRis.Name = "grdRis"
        Me.grdRis.ReadOnly = True
        Me.grdRis.RowHeadersWidth = 200
        Me.grdRis.Size = New System.Drawing.Size(540, 120)
        Me.grdRis.TabIndex = 0
        '
        'colRis100
        '
        Me.colRis100.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colRis100.HeaderText = "Rischio condensa"
        Me.colRis100.Name = "colRis100"
        Me.colRis100.ReadOnly = True
        Me.colRis100.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colRis100.Width = 160
        '
        'colRis80
        '
        Me.colRis80.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colRis80.HeaderText = "Rischio formazione muffe"
        Me.colRis80.Name = "colRis80"
        Me.colRis80.ReadOnly = True
        Me.colRis80.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colRis80.Width = 160
        '
        'lblVerifica
        '
        Me.lblVerifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblVerifica.Location = New System.Drawing.Point(22, 157)
        Me.lblVerifica.Name = "lblVerifica"
        Me.lblVerifica.Size = New System.Drawing.Size(540, 28)
        Me.lblVerifica.TabIndex = 1
        Me.lblVerifica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmFattTemp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmFattTemp"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verifica termoigrometrica superficiale"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdMesi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.grdRis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLoc As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grdMesi As System.Windows.Forms.DataGridView
    Friend WithEvents colTsup100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFatt100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTsup80 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFatt80 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grdRis As System.Windows.Forms.DataGridView
    Friend WithEvents colRis100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRis80 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblVerifica As System.Windows.Forms.Label
End Class
