<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPress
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.picLeg = New System.Windows.Forms.PictureBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cboMese = New System.Windows.Forms.ComboBox
        Me.picPress = New System.Windows.Forms.PictureBox
        Me.grpMesi = New System.Windows.Forms.GroupBox
        Me.rbtMesiUte = New System.Windows.Forms.RadioButton
        Me.rbtMesiCond = New System.Windows.Forms.RadioButton
        Me.rbtMesiNessuno = New System.Windows.Forms.RadioButton
        Me.rbtMesiTutti = New System.Windows.Forms.RadioButton
        Me.chkMeseDic = New System.Windows.Forms.CheckBox
        Me.chkMeseOtt = New System.Windows.Forms.CheckBox
        Me.chkMeseSet = New System.Windows.Forms.CheckBox
        Me.chkMeseAgo = New System.Windows.Forms.CheckBox
        Me.chkMeseLug = New System.Windows.Forms.CheckBox
        Me.chkMeseGiu = New System.Windows.Forms.CheckBox
        Me.chkMeseMag = New System.Windows.Forms.CheckBox
        Me.chkMeseApr = New System.Windows.Forms.CheckBox
        Me.chkMeseMar = New System.Windows.Forms.CheckBox
        Me.chkMeseFeb = New System.Windows.Forms.CheckBox
        Me.chkMeseGen = New System.Windows.Forms.CheckBox
        Me.chkMeseNov = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCond = New System.Windows.Forms.Button
        Me.grdPress = New System.Windows.Forms.DataGridView
        Me.grdLegenda = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.picInterf = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkSuddiv = New System.Windows.Forms.CheckBox
        CType(Me.picLeg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.picPress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMesi.SuspendLayout()
        CType(Me.grdPress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLegenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInterf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picLeg
        '
        Me.picLeg.BackColor = System.Drawing.Color.White
        Me.picLeg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picLeg.Cursor = System.Windows.Forms.Cursors.Default
        Me.picLeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picLeg.Location = New System.Drawing.Point(344, 58)
        Me.picLeg.Name = "picLeg"
        Me.picLeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picLeg.Size = New System.Drawing.Size(92, 49)
        Me.picLeg.TabIndex = 24
        Me.picLeg.TabStop = False
        Me.picLeg.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.White
        Me.Frame1.Controls.Add(Me.cboMese)
        Me.Frame1.Controls.Add(Me.picPress)
        Me.Frame1.Controls.Add(Me.picLeg)
        Me.Frame1.Controls.Add(Me.grpMesi)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 409)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(798, 259)
        Me.Frame1.TabIndex = 25
        Me.Frame1.TabStop = False
        '
        'cboMese
        '
        Me.cboMese.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMese.FormattingEnabled = True
        Me.cboMese.Items.AddRange(New Object() {"Gennaio", "Febbraio", "Marzo", "Aprile", "Maggio", "Giugno", "Luglio", "Agosto", "Settembre", "Ottobre", "Novembre", "Dicembre"})
        Me.cboMese.Location = New System.Drawing.Point(11, 33)
        Me.cboMese.Name = "cboMese"
        Me.cboMese.Size = New System.Drawing.Size(94, 21)
        Me.cboMese.TabIndex = 25
        '
        'picPress
        '
        Me.picPress.BackColor = System.Drawing.Color.White
        Me.picPress.Cursor = System.Windows.Forms.Cursors.Default
        Me.picPress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picPress.Location = New System.Drawing.Point(114, 16)
        Me.picPress.Name = "picPress"
        Me.picPress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picPress.Size = New System.Drawing.Size(491, 234)
        Me.picPress.TabIndex = 22
        Me.picPress.TabStop = False
        '
        'grpMesi
        '
        Me.grpMesi.BackColor = System.Drawing.Color.White
        Me.grpMesi.Controls.Add(Me.rbtMesiUte)
        Me.grpMesi.Controls.Add(Me.rbtMesiCond)
        Me.grpMesi.Controls.Add(Me.rbtMesiNessuno)
        Me.grpMesi.Controls.Add(Me.rbtMesiTutti)
        Me.grpMesi.Controls.Add(Me.chkMeseDic)
        Me.grpMesi.Controls.Add(Me.chkMeseOtt)
        Me.grpMesi.Controls.Add(Me.chkMeseSet)
        Me.grpMesi.Controls.Add(Me.chkMeseAgo)
        Me.grpMesi.Controls.Add(Me.chkMeseLug)
        Me.grpMesi.Controls.Add(Me.chkMeseGiu)
        Me.grpMesi.Controls.Add(Me.chkMeseMag)
        Me.grpMesi.Controls.Add(Me.chkMeseApr)
        Me.grpMesi.Controls.Add(Me.chkMeseMar)
        Me.grpMesi.Controls.Add(Me.chkMeseFeb)
        Me.grpMesi.Controls.Add(Me.chkMeseGen)
        Me.grpMesi.Controls.Add(Me.chkMeseNov)
        Me.grpMesi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpMesi.Location = New System.Drawing.Point(611, 16)
        Me.grpMesi.Name = "grpMesi"
        Me.grpMesi.Padding = New System.Windows.Forms.Padding(0)
        Me.grpMesi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpMesi.Size = New System.Drawing.Size(180, 234)
        Me.grpMesi.TabIndex = 9
        Me.grpMesi.TabStop = False
        Me.grpMesi.Text = "Inserisci nella relazione"
        '
        'rbtMesiUte
        '
        Me.rbtMesiUte.AutoSize = True
        Me.rbtMesiUte.Location = New System.Drawing.Point(8, 121)
        Me.rbtMesiUte.Name = "rbtMesiUte"
        Me.rbtMesiUte.Size = New System.Drawing.Size(84, 17)
        Me.rbtMesiUte.TabIndex = 25
        Me.rbtMesiUte.TabStop = True
        Me.rbtMesiUte.Tag = "3"
        Me.rbtMesiUte.Text = "Personalizza"
        Me.rbtMesiUte.UseVisualStyleBackColor = True
        '
        'rbtMesiCond
        '
        Me.rbtMesiCond.AutoSize = True
        Me.rbtMesiCond.Location = New System.Drawing.Point(8, 21)
        Me.rbtMesiCond.Name = "rbtMesiCond"
        Me.rbtMesiCond.Size = New System.Drawing.Size(72, 30)
        Me.rbtMesiCond.TabIndex = 24
        Me.rbtMesiCond.TabStop = True
        Me.rbtMesiCond.Tag = "0"
        Me.rbtMesiCond.Text = "Mesi con" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "condensa"
        Me.rbtMesiCond.UseVisualStyleBackColor = True
        '
        'rbtMesiNessuno
        '
        Me.rbtMesiNessuno.AutoSize = True
        Me.rbtMesiNessuno.Location = New System.Drawing.Point(8, 92)
        Me.rbtMesiNessuno.Name = "rbtMesiNessuno"
        Me.rbtMesiNessuno.Size = New System.Drawing.Size(89, 17)
        Me.rbtMesiNessuno.TabIndex = 23
        Me.rbtMesiNessuno.TabStop = True
        Me.rbtMesiNessuno.Tag = "2"
        Me.rbtMesiNessuno.Text = "Nessun mese"
        Me.rbtMesiNessuno.UseVisualStyleBackColor = True
        '
        'rbtMesiTutti
        '
        Me.rbtMesiTutti.AutoSize = True
        Me.rbtMesiTutti.Location = New System.Drawing.Point(8, 63)
        Me.rbtMesiTutti.Name = "rbtMesiTutti"
        Me.rbtMesiTutti.Size = New System.Drawing.Size(75, 17)
        Me.rbtMesiTutti.TabIndex = 22
        Me.rbtMesiTutti.TabStop = True
        Me.rbtMesiTutti.Tag = "1"
        Me.rbtMesiTutti.Text = "Tutti i mesi"
        Me.rbtMesiTutti.UseVisualStyleBackColor = True
        '
        'chkMeseDic
        '
        Me.chkMeseDic.AutoSize = True
        Me.chkMeseDic.BackColor = System.Drawing.Color.White
        Me.chkMeseDic.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseDic.Enabled = False
        Me.chkMeseDic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseDic.Location = New System.Drawing.Point(100, 55)
        Me.chkMeseDic.Name = "chkMeseDic"
        Me.chkMeseDic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseDic.Size = New System.Drawing.Size(69, 17)
        Me.chkMeseDic.TabIndex = 21
        Me.chkMeseDic.Tag = "12"
        Me.chkMeseDic.Text = "dicembre"
        Me.chkMeseDic.UseVisualStyleBackColor = False
        '
        'chkMeseOtt
        '
        Me.chkMeseOtt.AutoSize = True
        Me.chkMeseOtt.BackColor = System.Drawing.Color.White
        Me.chkMeseOtt.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseOtt.Enabled = False
        Me.chkMeseOtt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseOtt.Location = New System.Drawing.Point(100, 21)
        Me.chkMeseOtt.Name = "chkMeseOtt"
        Me.chkMeseOtt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseOtt.Size = New System.Drawing.Size(59, 17)
        Me.chkMeseOtt.TabIndex = 19
        Me.chkMeseOtt.Tag = "10"
        Me.chkMeseOtt.Text = "ottobre"
        Me.chkMeseOtt.UseVisualStyleBackColor = False
        '
        'chkMeseSet
        '
        Me.chkMeseSet.AutoSize = True
        Me.chkMeseSet.BackColor = System.Drawing.Color.White
        Me.chkMeseSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseSet.Enabled = False
        Me.chkMeseSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseSet.Location = New System.Drawing.Point(100, 208)
        Me.chkMeseSet.Name = "chkMeseSet"
        Me.chkMeseSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseSet.Size = New System.Drawing.Size(72, 17)
        Me.chkMeseSet.TabIndex = 18
        Me.chkMeseSet.Tag = "9"
        Me.chkMeseSet.Text = "settembre"
        Me.chkMeseSet.UseVisualStyleBackColor = False
        '
        'chkMeseAgo
        '
        Me.chkMeseAgo.AutoSize = True
        Me.chkMeseAgo.BackColor = System.Drawing.Color.White
        Me.chkMeseAgo.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseAgo.Enabled = False
        Me.chkMeseAgo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseAgo.Location = New System.Drawing.Point(100, 191)
        Me.chkMeseAgo.Name = "chkMeseAgo"
        Me.chkMeseAgo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseAgo.Size = New System.Drawing.Size(58, 17)
        Me.chkMeseAgo.TabIndex = 17
        Me.chkMeseAgo.Tag = "8"
        Me.chkMeseAgo.Text = "agosto"
        Me.chkMeseAgo.UseVisualStyleBackColor = False
        '
        'chkMeseLug
        '
        Me.chkMeseLug.AutoSize = True
        Me.chkMeseLug.BackColor = System.Drawing.Color.White
        Me.chkMeseLug.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseLug.Enabled = False
        Me.chkMeseLug.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseLug.Location = New System.Drawing.Point(100, 174)
        Me.chkMeseLug.Name = "chkMeseLug"
        Me.chkMeseLug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseLug.Size = New System.Drawing.Size(50, 17)
        Me.chkMeseLug.TabIndex = 16
        Me.chkMeseLug.Tag = "7"
        Me.chkMeseLug.Text = "luglio"
        Me.chkMeseLug.UseVisualStyleBackColor = False
        '
        'chkMeseGiu
        '
        Me.chkMeseGiu.AutoSize = True
        Me.chkMeseGiu.BackColor = System.Drawing.Color.White
        Me.chkMeseGiu.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseGiu.Enabled = False
        Me.chkMeseGiu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseGiu.Location = New System.Drawing.Point(100, 157)
        Me.chkMeseGiu.Name = "chkMeseGiu"
        Me.chkMeseGiu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseGiu.Size = New System.Drawing.Size(58, 17)
        Me.chkMeseGiu.TabIndex = 15
        Me.chkMeseGiu.Tag = "6"
        Me.chkMeseGiu.Text = "giugno"
        Me.chkMeseGiu.UseVisualStyleBackColor = False
        '
        'chkMeseMag
        '
        Me.chkMeseMag.AutoSize = True
        Me.chkMeseMag.BackColor = System.Drawing.Color.White
        Me.chkMeseMag.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseMag.Enabled = False
        Me.chkMeseMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseMag.Location = New System.Drawing.Point(100, 140)
        Me.chkMeseMag.Name = "chkMeseMag"
        Me.chkMeseMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseMag.Size = New System.Drawing.Size(60, 17)
        Me.chkMeseMag.TabIndex = 14
        Me.chkMeseMag.Tag = "5"
        Me.chkMeseMag.Text = "maggio"
        Me.chkMeseMag.UseVisualStyleBackColor = False
        '
        'chkMeseApr
        '
        Me.chkMeseApr.AutoSize = True
        Me.chkMeseApr.BackColor = System.Drawing.Color.White
        Me.chkMeseApr.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseApr.Enabled = False
        Me.chkMeseApr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseApr.Location = New System.Drawing.Point(100, 123)
        Me.chkMeseApr.Name = "chkMeseApr"
        Me.chkMeseApr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseApr.Size = New System.Drawing.Size(51, 17)
        Me.chkMeseApr.TabIndex = 13
        Me.chkMeseApr.Tag = "4"
        Me.chkMeseApr.Text = "aprile"
        Me.chkMeseApr.UseVisualStyleBackColor = False
        '
        'chkMeseMar
        '
        Me.chkMeseMar.AutoSize = True
        Me.chkMeseMar.BackColor = System.Drawing.Color.White
        Me.chkMeseMar.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseMar.Enabled = False
        Me.chkMeseMar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseMar.Location = New System.Drawing.Point(100, 106)
        Me.chkMeseMar.Name = "chkMeseMar"
        Me.chkMeseMar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseMar.Size = New System.Drawing.Size(54, 17)
        Me.chkMeseMar.TabIndex = 12
        Me.chkMeseMar.Tag = "3"
        Me.chkMeseMar.Text = "marzo"
        Me.chkMeseMar.UseVisualStyleBackColor = False
        '
        'chkMeseFeb
        '
        Me.chkMeseFeb.AutoSize = True
        Me.chkMeseFeb.BackColor = System.Drawing.Color.White
        Me.chkMeseFeb.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseFeb.Enabled = False
        Me.chkMeseFeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseFeb.Location = New System.Drawing.Point(100, 89)
        Me.chkMeseFeb.Name = "chkMeseFeb"
        Me.chkMeseFeb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseFeb.Size = New System.Drawing.Size(64, 17)
        Me.chkMeseFeb.TabIndex = 11
        Me.chkMeseFeb.Tag = "2"
        Me.chkMeseFeb.Text = "febbraio"
        Me.chkMeseFeb.UseVisualStyleBackColor = False
        '
        'chkMeseGen
        '
        Me.chkMeseGen.AutoSize = True
        Me.chkMeseGen.BackColor = System.Drawing.Color.White
        Me.chkMeseGen.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseGen.Enabled = False
        Me.chkMeseGen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseGen.Location = New System.Drawing.Point(100, 72)
        Me.chkMeseGen.Name = "chkMeseGen"
        Me.chkMeseGen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseGen.Size = New System.Drawing.Size(64, 17)
        Me.chkMeseGen.TabIndex = 10
        Me.chkMeseGen.Tag = "1"
        Me.chkMeseGen.Text = "gennaio"
        Me.chkMeseGen.UseVisualStyleBackColor = False
        '
        'chkMeseNov
        '
        Me.chkMeseNov.AutoSize = True
        Me.chkMeseNov.BackColor = System.Drawing.Color.White
        Me.chkMeseNov.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMeseNov.Enabled = False
        Me.chkMeseNov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMeseNov.Location = New System.Drawing.Point(100, 38)
        Me.chkMeseNov.Name = "chkMeseNov"
        Me.chkMeseNov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMeseNov.Size = New System.Drawing.Size(73, 17)
        Me.chkMeseNov.TabIndex = 20
        Me.chkMeseNov.Tag = "11"
        Me.chkMeseNov.Text = "novembre"
        Me.chkMeseNov.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Grafico del mese di"
        '
        'btnCond
        '
        Me.btnCond.BackColor = System.Drawing.SystemColors.Control
        Me.btnCond.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCond.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCond.Location = New System.Drawing.Point(821, 628)
        Me.btnCond.Name = "btnCond"
        Me.btnCond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCond.Size = New System.Drawing.Size(80, 40)
        Me.btnCond.TabIndex = 26
        Me.btnCond.Text = "Condensa accumulata"
        Me.btnCond.UseVisualStyleBackColor = True
        '
        'grdPress
        '
        Me.grdPress.AllowUserToAddRows = False
        Me.grdPress.AllowUserToDeleteRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightGray
        Me.grdPress.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.grdPress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdPress.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPress.DefaultCellStyle = DataGridViewCellStyle14
        Me.grdPress.Location = New System.Drawing.Point(12, 13)
        Me.grdPress.MultiSelect = False
        Me.grdPress.Name = "grdPress"
        Me.grdPress.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPress.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.grdPress.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdPress.RowTemplate.ReadOnly = True
        Me.grdPress.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdPress.Size = New System.Drawing.Size(1256, 395)
        Me.grdPress.TabIndex = 28
        '
        'grdLegenda
        '
        Me.grdLegenda.AllowUserToAddRows = False
        Me.grdLegenda.AllowUserToDeleteRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.grdLegenda.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.grdLegenda.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdLegenda.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdLegenda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLegenda.ColumnHeadersVisible = False
        Me.grdLegenda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.grdLegenda.Location = New System.Drawing.Point(821, 420)
        Me.grdLegenda.Name = "grdLegenda"
        Me.grdLegenda.ReadOnly = True
        Me.grdLegenda.RowHeadersVisible = False
        Me.grdLegenda.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdLegenda.Size = New System.Drawing.Size(168, 147)
        Me.grdLegenda.TabIndex = 29
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'picInterf
        '
        Me.picInterf.Location = New System.Drawing.Point(12, 700)
        Me.picInterf.Name = "picInterf"
        Me.picInterf.Size = New System.Drawing.Size(745, 58)
        Me.picInterf.TabIndex = 31
        Me.picInterf.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 684)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Schema interfacce"
        '
        'chkSuddiv
        '
        Me.chkSuddiv.AutoSize = True
        Me.chkSuddiv.Checked = True
        Me.chkSuddiv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSuddiv.Location = New System.Drawing.Point(781, 709)
        Me.chkSuddiv.Name = "chkSuddiv"
        Me.chkSuddiv.Size = New System.Drawing.Size(94, 17)
        Me.chkSuddiv.TabIndex = 33
        Me.chkSuddiv.Text = "Suddividi strati"
        Me.chkSuddiv.UseVisualStyleBackColor = True
        Me.chkSuddiv.Visible = False
        '
        'frmPress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1280, 1002)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSuddiv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.picInterf)
        Me.Controls.Add(Me.grdLegenda)
        Me.Controls.Add(Me.btnCond)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.grdPress)
        Me.Name = "frmPress"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verifica condensa interstiziale"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picLeg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.picPress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMesi.ResumeLayout(False)
        Me.grpMesi.PerformLayout()
        CType(Me.grdPress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLegenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInterf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents picLeg As System.Windows.Forms.PictureBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents picPress As System.Windows.Forms.PictureBox
    Public WithEvents grpMesi As System.Windows.Forms.GroupBox
    Public WithEvents chkMeseDic As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseOtt As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseSet As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseAgo As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseLug As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseGiu As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseMag As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseApr As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseMar As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseFeb As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseGen As System.Windows.Forms.CheckBox
    Public WithEvents chkMeseNov As System.Windows.Forms.CheckBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents btnCond As System.Windows.Forms.Button
    Friend WithEvents grdPress As System.Windows.Forms.DataGridView
    Friend WithEvents grdLegenda As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboMese As System.Windows.Forms.ComboBox
    Friend WithEvents picInterf As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkSuddiv As System.Windows.Forms.CheckBox
    Friend WithEvents rbtMesiUte As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMesiCond As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMesiNessuno As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMesiTutti As System.Windows.Forms.RadioButton
End Class
