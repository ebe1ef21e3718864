<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParete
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpEps = New System.Windows.Forms.GroupBox()
        Me.txtEpsEst = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEpsInt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboCat = New System.Windows.Forms.ComboBox()
        Me.txtSpess = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.grdMat = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdStrati = New System.Windows.Forms.DataGridView()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtSost = New System.Windows.Forms.RadioButton()
        Me.rbtIns = New System.Windows.Forms.RadioButton()
        Me.updNr = New System.Windows.Forms.NumericUpDown()
        Me.btnAgg = New System.Windows.Forms.Button()
        Me.btnElim = New System.Windows.Forms.Button()
        Me.picGraf = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRse = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtRsi = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkInt = New System.Windows.Forms.CheckBox()
        Me.rbtOrPav = New System.Windows.Forms.RadioButton()
        Me.rbtOrPar = New System.Windows.Forms.RadioButton()
        Me.rbtOrSoff = New System.Windows.Forms.RadioButton()
        Me.chkUte = New System.Windows.Forms.CheckBox()
        Me.grdRis = New System.Windows.Forms.DataGridView()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdDin = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnArch = New System.Windows.Forms.Button()
        Me.btnSu = New System.Windows.Forms.Button()
        Me.btnGiu = New System.Windows.Forms.Button()
        Me.grpEps.SuspendLayout()
        CType(Me.grdMat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdStrati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.updNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdRis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpEps
        '
        Me.grpEps.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.grpEps.Controls.Add(Me.txtEpsEst)
        Me.grpEps.Controls.Add(Me.Label2)
        Me.grpEps.Controls.Add(Me.txtEpsInt)
        Me.grpEps.Controls.Add(Me.Label1)
        Me.grpEps.ForeColor = System.Drawing.Color.Black
        Me.grpEps.Location = New System.Drawing.Point(12, 132)
        Me.grpEps.Name = "grpEps"
        Me.grpEps.Size = New System.Drawing.Size(233, 84)
        Me.grpEps.TabIndex = 2
        Me.grpEps.TabStop = False
        Me.grpEps.Text = "Intercapedine d'aria"
        Me.grpEps.Visible = False
        '
        'txtEpsEst
        '
        Me.txtEpsEst.Location = New System.Drawing.Point(173, 24)
        Me.txtEpsEst.Name = "txtEpsEst"
        Me.txtEpsEst.Size = New System.Drawing.Size(50, 20)
        Me.txtEpsEst.TabIndex = 3
        Me.txtEpsEst.Text = "0.9"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Emissività della superficie esterna"
        '
        'txtEpsInt
        '
        Me.txtEpsInt.Location = New System.Drawing.Point(173, 50)
        Me.txtEpsInt.Name = "txtEpsInt"
        Me.txtEpsInt.Size = New System.Drawing.Size(50, 20)
        Me.txtEpsInt.TabIndex = 1
        Me.txtEpsInt.Text = "0.9"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Emissività della superficie interna"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Tipo di materiale"
        '
        'cboCat
        '
        Me.cboCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCat.FormattingEnabled = True
        Me.cboCat.Items.AddRange(New Object() {"CLS - Calcestruzzi", "IMP - Impermeabilizzanti", "INT - Intonaci", "ISO - Isolanti", "LEG - Legni", "MET - Metalli", "MUR - Laterizi (UNI 10355)", "PLA - Plastiche", "ROC - Rocce", "SOL - Solai (UNI 10355)", "VAR - Materiali vari", "INA - Intercapedini d'aria"})
        Me.cboCat.Location = New System.Drawing.Point(11, 32)
        Me.cboCat.Name = "cboCat"
        Me.cboCat.Size = New System.Drawing.Size(234, 21)
        Me.cboCat.TabIndex = 4
        '
        'txtSpess
        '
        Me.txtSpess.Location = New System.Drawing.Point(177, 102)
        Me.txtSpess.Name = "txtSpess"
        Me.txtSpess.Size = New System.Drawing.Size(50, 20)
        Me.txtSpess.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(119, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Spessore"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(233, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "m"
        '
        'grdMat
        '
        Me.grdMat.AllowUserToAddRows = False
        Me.grdMat.AllowUserToDeleteRows = False
        Me.grdMat.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdMat.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column7, Me.Column8, Me.Column4, Me.Column5})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMat.DefaultCellStyle = DataGridViewCellStyle13
        Me.grdMat.EnableHeadersVisualStyles = False
        Me.grdMat.Location = New System.Drawing.Point(261, 12)
        Me.grdMat.Name = "grdMat"
        Me.grdMat.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMat.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdMat.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        Me.grdMat.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.grdMat.Size = New System.Drawing.Size(782, 204)
        Me.grdMat.TabIndex = 8
        '
        'Column1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "Descrizione"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 420
        '
        'Column2
        '
        Me.Column2.HeaderText = "Densità [kg/m³]"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 60
        '
        'Column3
        '
        Me.Column3.HeaderText = "Conduttività  [W/mK]"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 60
        '
        'Column7
        '
        Me.Column7.HeaderText = "Massa superficiale [kg/m²]"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        Me.Column7.Width = 60
        '
        'Column8
        '
        Me.Column8.HeaderText = "Resistenza [m²K/W]"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        Me.Column8.Width = 60
        '
        'Column4
        '
        Me.Column4.HeaderText = "Calore specifico [kcal/kgK]"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 60
        '
        'Column5
        '
        Me.Column5.HeaderText = "Fattore resistenza vapore"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 60
        '
        'grdStrati
        '
        Me.grdStrati.AllowUserToAddRows = False
        Me.grdStrati.AllowUserToDeleteRows = False
        Me.grdStrati.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdStrati.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdStrati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdStrati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn4, Me.Column12, Me.Column11, Me.Column13, Me.Column14, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn5, Me.Column15})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdStrati.DefaultCellStyle = DataGridViewCellStyle16
        Me.grdStrati.Location = New System.Drawing.Point(169, 222)
        Me.grdStrati.Name = "grdStrati"
        Me.grdStrati.ReadOnly = True
        Me.grdStrati.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdStrati.Size = New System.Drawing.Size(874, 210)
        Me.grdStrati.TabIndex = 9
        '
        'Column6
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column6.HeaderText = "Tipo"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 50
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Spessore [m]"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'Column12
        '
        Me.Column12.HeaderText = "Densità [kg/m³]"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column12.Width = 60
        '
        'Column11
        '
        Me.Column11.HeaderText = "Conduttività [W/m K]"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.Width = 60
        '
        'Column13
        '
        Me.Column13.HeaderText = "Calore specifico [J/kg K]"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column13.Width = 60
        '
        'Column14
        '
        Me.Column14.HeaderText = "Fattore resistenza vapore"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column14.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Massa superficiale [kg/m²]"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Resistenza  [m²K/W]"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Spessore equivalente aria[m]"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'Column15
        '
        Me.Column15.HeaderText = "Diffusività [m²/Ms]"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column15.Width = 60
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtSost)
        Me.GroupBox1.Controls.Add(Me.rbtIns)
        Me.GroupBox1.Controls.Add(Me.updNr)
        Me.GroupBox1.Controls.Add(Me.btnAgg)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 234)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(103, 149)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'rbtSost
        '
        Me.rbtSost.AutoSize = True
        Me.rbtSost.Location = New System.Drawing.Point(20, 117)
        Me.rbtSost.Name = "rbtSost"
        Me.rbtSost.Size = New System.Drawing.Size(72, 17)
        Me.rbtSost.TabIndex = 4
        Me.rbtSost.Text = "Sostituisci"
        Me.rbtSost.UseVisualStyleBackColor = True
        '
        'rbtIns
        '
        Me.rbtIns.AutoSize = True
        Me.rbtIns.Checked = True
        Me.rbtIns.Location = New System.Drawing.Point(20, 94)
        Me.rbtIns.Name = "rbtIns"
        Me.rbtIns.Size = New System.Drawing.Size(63, 17)
        Me.rbtIns.TabIndex = 3
        Me.rbtIns.TabStop = True
        Me.rbtIns.Text = "Inserisci"
        Me.rbtIns.UseVisualStyleBackColor = True
        '
        'updNr
        '
        Me.updNr.Location = New System.Drawing.Point(33, 65)
        Me.updNr.Name = "updNr"
        Me.updNr.Size = New System.Drawing.Size(40, 20)
        Me.updNr.TabIndex = 2
        Me.updNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.updNr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnAgg
        '
        Me.btnAgg.Location = New System.Drawing.Point(11, 19)
        Me.btnAgg.Name = "btnAgg"
        Me.btnAgg.Size = New System.Drawing.Size(80, 40)
        Me.btnAgg.TabIndex = 1
        Me.btnAgg.Text = "Aggiungi strato"
        Me.btnAgg.UseVisualStyleBackColor = True
        '
        'btnElim
        '
        Me.btnElim.Location = New System.Drawing.Point(23, 389)
        Me.btnElim.Name = "btnElim"
        Me.btnElim.Size = New System.Drawing.Size(80, 40)
        Me.btnElim.TabIndex = 11
        Me.btnElim.Text = "Elimina strato"
        Me.btnElim.UseVisualStyleBackColor = True
        '
        'picGraf
        '
        Me.picGraf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGraf.Location = New System.Drawing.Point(772, 452)
        Me.picGraf.Name = "picGraf"
        Me.picGraf.Size = New System.Drawing.Size(200, 200)
        Me.picGraf.TabIndex = 12
        Me.picGraf.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtRse)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtRsi)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.chkInt)
        Me.GroupBox2.Controls.Add(Me.rbtOrPav)
        Me.GroupBox2.Controls.Add(Me.rbtOrPar)
        Me.GroupBox2.Controls.Add(Me.rbtOrSoff)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(11, 446)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(139, 251)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Resistenze liminari"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(94, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "m²K/W"
        '
        'txtRse
        '
        Me.txtRse.Location = New System.Drawing.Point(44, 144)
        Me.txtRse.Name = "txtRse"
        Me.txtRse.Size = New System.Drawing.Size(50, 20)
        Me.txtRse.TabIndex = 8
        Me.txtRse.Tag = "e"
        Me.txtRse.Text = "0.04"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Liminare esterno"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(94, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "m²K/W"
        '
        'txtRsi
        '
        Me.txtRsi.Location = New System.Drawing.Point(44, 198)
        Me.txtRsi.Name = "txtRsi"
        Me.txtRsi.Size = New System.Drawing.Size(50, 20)
        Me.txtRsi.TabIndex = 5
        Me.txtRsi.Tag = "i"
        Me.txtRsi.Text = "0.13"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Liminare interno"
        '
        'chkInt
        '
        Me.chkInt.Location = New System.Drawing.Point(25, 92)
        Me.chkInt.Name = "chkInt"
        Me.chkInt.Size = New System.Drawing.Size(112, 17)
        Me.chkInt.TabIndex = 3
        Me.chkInt.Text = "Elemento interno"
        Me.chkInt.UseVisualStyleBackColor = True
        '
        'rbtOrPav
        '
        Me.rbtOrPav.AutoSize = True
        Me.rbtOrPav.Location = New System.Drawing.Point(26, 68)
        Me.rbtOrPav.Name = "rbtOrPav"
        Me.rbtOrPav.Size = New System.Drawing.Size(75, 17)
        Me.rbtOrPav.TabIndex = 2
        Me.rbtOrPav.Tag = "-1"
        Me.rbtOrPav.Text = "Pavimento"
        Me.rbtOrPav.UseVisualStyleBackColor = True
        '
        'rbtOrPar
        '
        Me.rbtOrPar.AutoSize = True
        Me.rbtOrPar.Location = New System.Drawing.Point(26, 45)
        Me.rbtOrPar.Name = "rbtOrPar"
        Me.rbtOrPar.Size = New System.Drawing.Size(56, 17)
        Me.rbtOrPar.TabIndex = 1
        Me.rbtOrPar.Tag = "1"
        Me.rbtOrPar.Text = "Parete"
        Me.rbtOrPar.UseVisualStyleBackColor = True
        '
        'rbtOrSoff
        '
        Me.rbtOrSoff.AutoSize = True
        Me.rbtOrSoff.Location = New System.Drawing.Point(25, 22)
        Me.rbtOrSoff.Name = "rbtOrSoff"
        Me.rbtOrSoff.Size = New System.Drawing.Size(58, 17)
        Me.rbtOrSoff.TabIndex = 0
        Me.rbtOrSoff.Tag = "0"
        Me.rbtOrSoff.Text = "Soffitto"
        Me.rbtOrSoff.UseVisualStyleBackColor = True
        '
        'chkUte
        '
        Me.chkUte.AutoSize = True
        Me.chkUte.Location = New System.Drawing.Point(135, 73)
        Me.chkUte.Name = "chkUte"
        Me.chkUte.Size = New System.Drawing.Size(102, 17)
        Me.chkUte.TabIndex = 18
        Me.chkUte.Text = "Materiale utente"
        Me.chkUte.UseVisualStyleBackColor = True
        '
        'grdRis
        '
        Me.grdRis.AllowUserToAddRows = False
        Me.grdRis.AllowUserToDeleteRows = False
        Me.grdRis.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdRis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdRis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9})
        Me.grdRis.Location = New System.Drawing.Point(169, 452)
        Me.grdRis.Name = "grdRis"
        Me.grdRis.ReadOnly = True
        Me.grdRis.RowHeadersWidth = 150
        Me.grdRis.Size = New System.Drawing.Size(243, 177)
        Me.grdRis.TabIndex = 20
        '
        'Column9
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column9.HeaderText = "Risultati"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 60
        '
        'grdDin
        '
        Me.grdDin.AllowUserToAddRows = False
        Me.grdDin.AllowUserToDeleteRows = False
        Me.grdDin.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdDin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdDin.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDin.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.Column10})
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdDin.DefaultCellStyle = DataGridViewCellStyle18
        Me.grdDin.Location = New System.Drawing.Point(436, 452)
        Me.grdDin.Name = "grdDin"
        Me.grdDin.ReadOnly = True
        Me.grdDin.RowHeadersWidth = 150
        Me.grdDin.Size = New System.Drawing.Size(295, 276)
        Me.grdDin.TabIndex = 21
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn6.HeaderText = "Valori invernali"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'Column10
        '
        Me.Column10.HeaderText = "Valori estivi"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column10.Width = 60
        '
        'btnArch
        '
        Me.btnArch.Location = New System.Drawing.Point(12, 73)
        Me.btnArch.Name = "btnArch"
        Me.btnArch.Size = New System.Drawing.Size(93, 40)
        Me.btnArch.TabIndex = 22
        Me.btnArch.Text = "Archivio materiali utente"
        Me.btnArch.UseVisualStyleBackColor = True
        '
        'btnSu
        '
        Me.btnSu.Enabled = False
        Me.btnSu.Image = My.Resources.Resources.frecciaSuN
        Me.btnSu.Location = New System.Drawing.Point(128, 268)
        Me.btnSu.Name = "btnSu"
        Me.btnSu.Size = New System.Drawing.Size(28, 25)
        Me.btnSu.TabIndex = 23
        Me.btnSu.UseVisualStyleBackColor = True
        '
        'btnGiu
        '
        Me.btnGiu.Enabled = False
        Me.btnGiu.Image = My.Resources.Resources.frecciaGiuN
        Me.btnGiu.Location = New System.Drawing.Point(128, 299)
        Me.btnGiu.Name = "btnGiu"
        Me.btnGiu.Size = New System.Drawing.Size(28, 25)
        Me.btnGiu.TabIndex = 24
        Me.btnGiu.UseVisualStyleBackColor = True
        '
        'frmParete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1284, 1002)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnGiu)
        Me.Controls.Add(Me.btnSu)
        Me.Controls.Add(Me.btnArch)
        Me.Controls.Add(Me.grdDin)
        Me.Controls.Add(Me.grdRis)
        Me.Controls.Add(Me.chkUte)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.picGraf)
        Me.Controls.Add(Me.btnElim)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdStrati)
        Me.Controls.Add(Me.grdMat)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSpess)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboCat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.grpEps)
        Me.Name = "frmParete"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuovo elemento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpEps.ResumeLayout(False)
        Me.grpEps.PerformLayout()
        CType(Me.grdMat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdStrati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.updNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdRis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpEps As System.Windows.Forms.GroupBox
    Friend WithEvents txtEpsInt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEpsEst As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboCat As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpess As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grdStrati As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents updNr As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnAgg As System.Windows.Forms.Button
    Friend WithEvents rbtIns As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSost As System.Windows.Forms.RadioButton
    Friend WithEvents btnElim As System.Windows.Forms.Button
    Friend WithEvents picGraf As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtOrPav As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrPar As System.Windows.Forms.RadioButton
    Friend WithEvents rbtOrSoff As System.Windows.Forms.RadioButton
    Friend WithEvents chkInt As System.Windows.Forms.CheckBox
    Friend WithEvents chkUte As System.Windows.Forms.CheckBox
    Friend WithEvents grdMat As System.Windows.Forms.DataGridView
    Friend WithEvents grdRis As System.Windows.Forms.DataGridView
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdDin As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnArch As System.Windows.Forms.Button
    Friend WithEvents btnSu As System.Windows.Forms.Button
    Friend WithEvents btnGiu As System.Windows.Forms.Button
    Friend WithEvents txtRsi As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRse As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
