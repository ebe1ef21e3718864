<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRisFin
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdRis = New System.Windows.Forms.DataGridView()
        Me.colGeom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLungh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpRif = New System.Windows.Forms.GroupBox()
        Me.grdUrif = New System.Windows.Forms.DataGridView()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblZC = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblLoc = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblGG = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.grdRis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRif.SuspendLayout()
        CType(Me.grdUrif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdRis
        '
        Me.grdRis.AllowUserToAddRows = False
        Me.grdRis.AllowUserToDeleteRows = False
        Me.grdRis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdRis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colGeom, Me.colLungh, Me.colU})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdRis.DefaultCellStyle = DataGridViewCellStyle1
        Me.grdRis.Location = New System.Drawing.Point(30, 30)
        Me.grdRis.Name = "grdRis"
        Me.grdRis.ReadOnly = True
        Me.grdRis.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdRis.Size = New System.Drawing.Size(369, 227)
        Me.grdRis.TabIndex = 0
        '
        'colGeom
        '
        Me.colGeom.HeaderText = "Area [m²]"
        Me.colGeom.Name = "colGeom"
        Me.colGeom.ReadOnly = True
        Me.colGeom.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colGeom.Width = 60
        '
        'colLungh
        '
        Me.colLungh.HeaderText = "Lungh.[m]"
        Me.colLungh.Name = "colLungh"
        Me.colLungh.ReadOnly = True
        Me.colLungh.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colLungh.Width = 60
        '
        'colU
        '
        Me.colU.HeaderText = "Trasmitt."
        Me.colU.Name = "colU"
        Me.colU.ReadOnly = True
        Me.colU.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colU.Width = 60
        '
        'grpRif
        '
        Me.grpRif.Controls.Add(Me.grdUrif)
        Me.grpRif.Controls.Add(Me.GroupBox2)
        Me.grpRif.Controls.Add(Me.lblZC)
        Me.grpRif.Controls.Add(Me.Label5)
        Me.grpRif.Controls.Add(Me.lblLoc)
        Me.grpRif.Controls.Add(Me.Label7)
        Me.grpRif.Controls.Add(Me.lblGG)
        Me.grpRif.Controls.Add(Me.Label2)
        Me.grpRif.Location = New System.Drawing.Point(15, 281)
        Me.grpRif.Name = "grpRif"
        Me.grpRif.Size = New System.Drawing.Size(470, 368)
        Me.grpRif.TabIndex = 2
        Me.grpRif.TabStop = False
        Me.grpRif.Text = "Trasmittanze di riferimento secondo DM 26/06/15"
        '
        'grdUrif
        '
        Me.grdUrif.AllowUserToAddRows = False
        Me.grdUrif.AllowUserToDeleteRows = False
        Me.grdUrif.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllHeaders
        Me.grdUrif.BackgroundColor = System.Drawing.Color.LightGray
        Me.grdUrif.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdUrif.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdUrif.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdUrif.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdUrif.DefaultCellStyle = DataGridViewCellStyle5
        Me.grdUrif.Location = New System.Drawing.Point(17, 173)
        Me.grdUrif.Name = "grdUrif"
        Me.grdUrif.ReadOnly = True
        Me.grdUrif.RowHeadersWidth = 150
        Me.grdUrif.Size = New System.Drawing.Size(426, 159)
        Me.grdUrif.TabIndex = 31
        '
        'Column9
        '
        Me.Column9.HeaderText = "Dal 1°ottobre 2015 "
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 90
        '
        'Column10
        '
        Me.Column10.HeaderText = "Dal 1°gennaio 2019/2021"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column10.Width = 90
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(320, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(125, 78)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Non verificato"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Verificato"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Nverif
        Me.PictureBox2.Location = New System.Drawing.Point(10, 47)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.verif
        Me.PictureBox1.Location = New System.Drawing.Point(9, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'lblZC
        '
        Me.lblZC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZC.Location = New System.Drawing.Point(96, 127)
        Me.lblZC.Name = "lblZC"
        Me.lblZC.Size = New System.Drawing.Size(50, 20)
        Me.lblZC.TabIndex = 11
        Me.lblZC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Zona climatica"
        '
        'lblLoc
        '
        Me.lblLoc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLoc.Location = New System.Drawing.Point(17, 54)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.Size = New System.Drawing.Size(426, 20)
        Me.lblLoc.TabIndex = 9
        Me.lblLoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Località"
        '
        'lblGG
        '
        Me.lblGG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGG.Location = New System.Drawing.Point(96, 98)
        Me.lblGG.Name = "lblGG"
        Me.lblGG.Size = New System.Drawing.Size(50, 20)
        Me.lblGG.TabIndex = 5
        Me.lblGG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Gradi giorno"
        '
        'frmRisFin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1012, 830)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpRif)
        Me.Controls.Add(Me.grdRis)
        Me.Name = "frmRisFin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Risultati e verifica della trasmittanza"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdRis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRif.ResumeLayout(False)
        Me.grpRif.PerformLayout()
        CType(Me.grdUrif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdRis As System.Windows.Forms.DataGridView
    Friend WithEvents colGeom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLungh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpRif As System.Windows.Forms.GroupBox
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblZC As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblLoc As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents grdUrif As System.Windows.Forms.DataGridView
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
