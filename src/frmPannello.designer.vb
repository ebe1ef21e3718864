<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPannello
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.grdStrati = New System.Windows.Forms.DataGridView()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtSost = New System.Windows.Forms.RadioButton()
        Me.rbtIns = New System.Windows.Forms.RadioButton()
        Me.updNr = New System.Windows.Forms.NumericUpDown()
        Me.btnAgg = New System.Windows.Forms.Button()
        Me.btnElim = New System.Windows.Forms.Button()
        Me.chkUte = New System.Windows.Forms.CheckBox()
        Me.btnArch = New System.Windows.Forms.Button()
        Me.picGraf = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblRes = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtU = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblMassaSup = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSpess = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grpEps.SuspendLayout()
        CType(Me.grdMat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdStrati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.updNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpEps
        '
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
        Me.txtEpsEst.Location = New System.Drawing.Point(173, 50)
        Me.txtEpsEst.Name = "txtEpsEst"
        Me.txtEpsEst.Size = New System.Drawing.Size(50, 20)
        Me.txtEpsEst.TabIndex = 3
        Me.txtEpsEst.Text = "0.9"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Emissività della superficie esterna"
        '
        'txtEpsInt
        '
        Me.txtEpsInt.Location = New System.Drawing.Point(173, 24)
        Me.txtEpsInt.Name = "txtEpsInt"
        Me.txtEpsInt.Size = New System.Drawing.Size(50, 20)
        Me.txtEpsInt.TabIndex = 1
        Me.txtEpsInt.Text = "0.9"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Emissività della superficie interna"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(18, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 26)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Tipo di materiale"
        '
        'cboCat
        '
        Me.cboCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCat.FormattingEnabled = True
        Me.cboCat.Items.AddRange(New Object() {"LEG - Legni", "PLA - Plastiche", "MET - Metalli", "ISO - Isolanti", "INA - Intercapedini d'aria"})
        Me.cboCat.Location = New System.Drawing.Point(76, 71)
        Me.cboCat.Name = "cboCat"
        Me.cboCat.Size = New System.Drawing.Size(166, 21)
        Me.cboCat.TabIndex = 4
        '
        'txtSpess
        '
        Me.txtSpess.Location = New System.Drawing.Point(184, 104)
        Me.txtSpess.Name = "txtSpess"
        Me.txtSpess.Size = New System.Drawing.Size(50, 20)
        Me.txtSpess.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(127, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Spessore"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(240, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "m"
        '
        'grdMat
        '
        Me.grdMat.AllowUserToAddRows = False
        Me.grdMat.AllowUserToDeleteRows = False
        Me.grdMat.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdMat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMat.DefaultCellStyle = DataGridViewCellStyle8
        Me.grdMat.EnableHeadersVisualStyles = False
        Me.grdMat.Location = New System.Drawing.Point(261, 12)
        Me.grdMat.Name = "grdMat"
        Me.grdMat.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMat.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdMat.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        Me.grdMat.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMat.Size = New System.Drawing.Size(615, 204)
        Me.grdMat.TabIndex = 8
        '
        'Column1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1.HeaderText = "Descrizione"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 400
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
        'grdStrati
        '
        Me.grdStrati.AllowUserToAddRows = False
        Me.grdStrati.AllowUserToDeleteRows = False
        Me.grdStrati.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdStrati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdStrati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.DataGridViewTextBoxColumn1, Me.Column12, Me.Column11, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdStrati.DefaultCellStyle = DataGridViewCellStyle3
        Me.grdStrati.Location = New System.Drawing.Point(135, 225)
        Me.grdStrati.Name = "grdStrati"
        Me.grdStrati.ReadOnly = True
        Me.grdStrati.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdStrati.Size = New System.Drawing.Size(741, 210)
        Me.grdStrati.TabIndex = 9
        '
        'Column6
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column6.HeaderText = "Tipo"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 50
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 300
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
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Spessore [m]"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 60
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
        'chkUte
        '
        Me.chkUte.AutoSize = True
        Me.chkUte.Location = New System.Drawing.Point(140, 25)
        Me.chkUte.Name = "chkUte"
        Me.chkUte.Size = New System.Drawing.Size(102, 17)
        Me.chkUte.TabIndex = 18
        Me.chkUte.Text = "Materiale utente"
        Me.chkUte.UseVisualStyleBackColor = True
        '
        'btnArch
        '
        Me.btnArch.Location = New System.Drawing.Point(12, 12)
        Me.btnArch.Name = "btnArch"
        Me.btnArch.Size = New System.Drawing.Size(93, 40)
        Me.btnArch.TabIndex = 22
        Me.btnArch.Text = "Archivio materiali utente"
        Me.btnArch.UseVisualStyleBackColor = True
        '
        'picGraf
        '
        Me.picGraf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGraf.Location = New System.Drawing.Point(676, 452)
        Me.picGraf.Name = "picGraf"
        Me.picGraf.Size = New System.Drawing.Size(200, 200)
        Me.picGraf.TabIndex = 23
        Me.picGraf.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblRes)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtU)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lblMassaSup)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.lblSpess)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 452)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(226, 167)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Risultati"
        '
        'lblRes
        '
        Me.lblRes.BackColor = System.Drawing.SystemColors.Control
        Me.lblRes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRes.Location = New System.Drawing.Point(113, 96)
        Me.lblRes.Name = "lblRes"
        Me.lblRes.Size = New System.Drawing.Size(50, 20)
        Me.lblRes.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(169, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "W/m²K"
        '
        'txtU
        '
        Me.txtU.Location = New System.Drawing.Point(113, 124)
        Me.txtU.Name = "txtU"
        Me.txtU.Size = New System.Drawing.Size(50, 20)
        Me.txtU.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(40, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Trasmittanza"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(169, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "m²K/W"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(48, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Resistenza"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(169, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "kg/m²"
        '
        'lblMassaSup
        '
        Me.lblMassaSup.BackColor = System.Drawing.SystemColors.Control
        Me.lblMassaSup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMassaSup.Location = New System.Drawing.Point(113, 64)
        Me.lblMassaSup.Name = "lblMassaSup"
        Me.lblMassaSup.Size = New System.Drawing.Size(50, 20)
        Me.lblMassaSup.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Massa superficiale"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(169, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "m"
        '
        'lblSpess
        '
        Me.lblSpess.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpess.Location = New System.Drawing.Point(113, 34)
        Me.lblSpess.Name = "lblSpess"
        Me.lblSpess.Size = New System.Drawing.Size(50, 20)
        Me.lblSpess.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(27, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Spessore totale"
        '
        'frmPannello
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1284, 1002)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.picGraf)
        Me.Controls.Add(Me.btnArch)
        Me.Controls.Add(Me.chkUte)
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
        Me.Name = "frmPannello"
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
    Friend WithEvents chkUte As System.Windows.Forms.CheckBox
    Friend WithEvents grdMat As System.Windows.Forms.DataGridView
    Friend WithEvents btnArch As System.Windows.Forms.Button
    Friend WithEvents picGraf As System.Windows.Forms.PictureBox
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSpess As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtU As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblMassaSup As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblRes As System.Windows.Forms.Label
End Class
