<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCond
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
        Me.grdCond = New System.Windows.Forms.DataGridView()
        Me.colMese = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.picCond = New System.Windows.Forms.PictureBox()
        Me.lblVerifica = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.grdCond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdCond
        '
        Me.grdCond.AllowUserToAddRows = False
        Me.grdCond.AllowUserToDeleteRows = False
        Me.grdCond.AllowUserToResizeRows = False
        Me.grdCond.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdCond.ColumnHeadersDefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCond.ColumnHeadersHeight = 48
        Me.grdCond.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdCond.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colMese})
        Me.grdCond.Location = New System.Drawing.Point(12, 36)
        Me.grdCond.Name = "grdCond"
        Me.grdCond.ReadOnly = True
        Me.grdCond.RowHeadersVisible = False
        Me.grdCond.Size = New System.Drawing.Size(1000, 330)
        Me.grdCond.TabIndex = 0
        '
        'colMese
        '
        Me.colMese.Frozen = True
        Me.colMese.HeaderText = "Mese"
        Me.colMese.Name = "colMese"
        Me.colMese.ReadOnly = True
        Me.colMese.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colMese.Width = 90
        '
        'picCond
        '
        Me.picCond.BackColor = System.Drawing.Color.White
        Me.picCond.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCond.Location = New System.Drawing.Point(12, 380)
        Me.picCond.Name = "picCond"
        Me.picCond.Size = New System.Drawing.Size(504, 254)
        Me.picCond.TabIndex = 1
        Me.picCond.TabStop = False
        '
        'lblVerifica
        '
        Me.lblVerifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblVerifica.Location = New System.Drawing.Point(540, 380)
        Me.lblVerifica.Name = "lblVerifica"
        Me.lblVerifica.Size = New System.Drawing.Size(300, 28)
        Me.lblVerifica.TabIndex = 2
        Me.lblVerifica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(330, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Condensa prodotta nel mese e accumulata nelle interfacce"
        '
        'frmCond
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1040, 660)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblVerifica)
        Me.Controls.Add(Me.picCond)
        Me.Controls.Add(Me.grdCond)
        Me.Name = "frmCond"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Condensa accumulata"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdCond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdCond As System.Windows.Forms.DataGridView
    Friend WithEvents colMese As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents picCond As System.Windows.Forms.PictureBox
    Friend WithEvents lblVerifica As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
