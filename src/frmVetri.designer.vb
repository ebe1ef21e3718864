<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVetri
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        Me.grpNrVetri = New System.Windows.Forms.GroupBox
        Me.rbtVetri3 = New System.Windows.Forms.RadioButton
        Me.rbtVetri2 = New System.Windows.Forms.RadioButton
        Me.rbtVetri1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtIncl = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.grdSerr = New System.Windows.Forms.DataGridView
        Me.spess = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.resist = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fatttrasp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fattrifls = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fraRis = New System.Windows.Forms.GroupBox
        Me.txtUw = New System.Windows.Forms.TextBox
        Me.lblQ = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblTau = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.fraVetri = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmdSalvaVetro = New System.Windows.Forms.Button
        Me.cmdAggiungi = New System.Windows.Forms.Button
        Me.txtRho = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTau = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtEps = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtLambda = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSpessVetro = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDescrVetro = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnElimVetro = New System.Windows.Forms.Button
        Me.grdVetri = New System.Windows.Forms.DataGridView
        Me.descri = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.spesso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cond = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.emissi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rifl = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnlInterc = New System.Windows.Forms.GroupBox
        Me.grpResInterc = New System.Windows.Forms.GroupBox
        Me.rbtCalcRes = New System.Windows.Forms.RadioButton
        Me.rbtInsRes = New System.Windows.Forms.RadioButton
        Me.pnlResInterc = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtResInterc = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.grpGas = New System.Windows.Forms.GroupBox
        Me.rbtGasKrypton = New System.Windows.Forms.RadioButton
        Me.rbtGasSF6 = New System.Windows.Forms.RadioButton
        Me.rbtGasArgon = New System.Windows.Forms.RadioButton
        Me.rbtGasAria = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnAggInterc = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtSpessInterc = New System.Windows.Forms.TextBox
        Me.errVetri = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpNrVetri.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdSerr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRis.SuspendLayout()
        Me.fraVetri.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grdVetri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInterc.SuspendLayout()
        Me.grpResInterc.SuspendLayout()
        Me.pnlResInterc.SuspendLayout()
        Me.grpGas.SuspendLayout()
        CType(Me.errVetri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpNrVetri
        '
        Me.grpNrVetri.Controls.Add(Me.rbtVetri3)
        Me.grpNrVetri.Controls.Add(Me.rbtVetri2)
        Me.grpNrVetri.Controls.Add(Me.rbtVetri1)
        Me.grpNrVetri.Location = New System.Drawing.Point(12, 12)
        Me.grpNrVetri.Name = "grpNrVetri"
        Me.grpNrVetri.Size = New System.Drawing.Size(90, 112)
        Me.grpNrVetri.TabIndex = 0
        Me.grpNrVetri.TabStop = False
        Me.grpNrVetri.Text = "Numero vetri"
        '
        'rbtVetri3
        '
        Me.rbtVetri3.AutoSize = True
        Me.rbtVetri3.Location = New System.Drawing.Point(27, 79)
        Me.rbtVetri3.Name = "rbtVetri3"
        Me.rbtVetri3.Size = New System.Drawing.Size(31, 17)
        Me.rbtVetri3.TabIndex = 2
        Me.rbtVetri3.TabStop = True
        Me.rbtVetri3.Tag = "3"
        Me.rbtVetri3.Text = "3"
        Me.rbtVetri3.UseVisualStyleBackColor = True
        '
        'rbtVetri2
        '
        Me.rbtVetri2.AutoSize = True
        Me.rbtVetri2.Location = New System.Drawing.Point(27, 52)
        Me.rbtVetri2.Name = "rbtVetri2"
        Me.rbtVetri2.Size = New System.Drawing.Size(31, 17)
        Me.rbtVetri2.TabIndex = 1
        Me.rbtVetri2.TabStop = True
        Me.rbtVetri2.Tag = "2"
        Me.rbtVetri2.Text = "2"
        Me.rbtVetri2.UseVisualStyleBackColor = True
        '
        'rbtVetri1
        '
        Me.rbtVetri1.AutoSize = True
        Me.rbtVetri1.Location = New System.Drawing.Point(27, 24)
        Me.rbtVetri1.Name = "rbtVetri1"
        Me.rbtVetri1.Size = New System.Drawing.Size(31, 17)
        Me.rbtVetri1.TabIndex = 0
        Me.rbtVetri1.TabStop = True
        Me.rbtVetri1.Tag = "1"
        Me.rbtVetri1.Text = "1"
        Me.rbtVetri1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Inclinazione serramento:"
        '
        'txtIncl
        '
        Me.txtIncl.Location = New System.Drawing.Point(124, 34)
        Me.txtIncl.Name = "txtIncl"
        Me.txtIncl.Size = New System.Drawing.Size(50, 20)
        Me.txtIncl.TabIndex = 2
        Me.txtIncl.Text = "90"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(179, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "°"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "(tra 0° e 90°, rispetto all'orizzontale)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtIncl)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(108, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 112)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "InclinazioneVetro"
        '
        'grdSerr
        '
        Me.grdSerr.AllowUserToAddRows = False
        Me.grdSerr.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.grdSerr.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdSerr.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.grdSerr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdSerr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSerr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.spess, Me.resist, Me.fatttrasp, Me.fattrifls})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdSerr.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdSerr.Location = New System.Drawing.Point(12, 130)
        Me.grdSerr.Name = "grdSerr"
        Me.grdSerr.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdSerr.Size = New System.Drawing.Size(631, 214)
        Me.grdSerr.TabIndex = 6
        '
        'spess
        '
        Me.spess.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.spess.HeaderText = "Spessore [mm]"
        Me.spess.Name = "spess"
        Me.spess.ReadOnly = True
        Me.spess.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.spess.Width = 65
        '
        'resist
        '
        Me.resist.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.resist.HeaderText = "Resistenza [m²K/W]"
        Me.resist.Name = "resist"
        Me.resist.ReadOnly = True
        Me.resist.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.resist.Width = 65
        '
        'fatttrasp
        '
        Me.fatttrasp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.fatttrasp.HeaderText = "Fattore di trasparenza"
        Me.fatttrasp.Name = "fatttrasp"
        Me.fatttrasp.ReadOnly = True
        Me.fatttrasp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.fatttrasp.Width = 65
        '
        'fattrifls
        '
        Me.fattrifls.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.fattrifls.HeaderText = "Fattore di riflessione"
        Me.fattrifls.Name = "fattrifls"
        Me.fattrifls.ReadOnly = True
        Me.fattrifls.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.fattrifls.Width = 65
        '
        'fraRis
        '
        Me.fraRis.Controls.Add(Me.txtUw)
        Me.fraRis.Controls.Add(Me.lblQ)
        Me.fraRis.Controls.Add(Me.Label7)
        Me.fraRis.Controls.Add(Me.lblTau)
        Me.fraRis.Controls.Add(Me.Label6)
        Me.fraRis.Controls.Add(Me.Label5)
        Me.fraRis.Controls.Add(Me.Label4)
        Me.fraRis.Location = New System.Drawing.Point(309, 12)
        Me.fraRis.Name = "fraRis"
        Me.fraRis.Size = New System.Drawing.Size(334, 112)
        Me.fraRis.TabIndex = 7
        Me.fraRis.TabStop = False
        Me.fraRis.Text = "Risultati"
        '
        'txtUw
        '
        Me.txtUw.Location = New System.Drawing.Point(177, 20)
        Me.txtUw.Name = "txtUw"
        Me.txtUw.Size = New System.Drawing.Size(50, 20)
        Me.txtUw.TabIndex = 8
        '
        'lblQ
        '
        Me.lblQ.Location = New System.Drawing.Point(177, 78)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.ReadOnly = True
        Me.lblQ.Size = New System.Drawing.Size(49, 20)
        Me.lblQ.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(166, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Fattore di trasmissione secondaria"
        '
        'lblTau
        '
        Me.lblTau.Location = New System.Drawing.Point(177, 49)
        Me.lblTau.Name = "lblTau"
        Me.lblTau.ReadOnly = True
        Me.lblTau.Size = New System.Drawing.Size(49, 20)
        Me.lblTau.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Fattore di trasmissione solare"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(230, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "W/m²K"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Trasmittanza"
        '
        'fraVetri
        '
        Me.fraVetri.Controls.Add(Me.GroupBox3)
        Me.fraVetri.Controls.Add(Me.btnElimVetro)
        Me.fraVetri.Controls.Add(Me.grdVetri)
        Me.fraVetri.Location = New System.Drawing.Point(11, 350)
        Me.fraVetri.Name = "fraVetri"
        Me.fraVetri.Size = New System.Drawing.Size(895, 306)
        Me.fraVetri.TabIndex = 8
        Me.fraVetri.TabStop = False
        Me.fraVetri.Text = "Caratteristiche del vetro"
        Me.fraVetri.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdSalvaVetro)
        Me.GroupBox3.Controls.Add(Me.cmdAggiungi)
        Me.GroupBox3.Controls.Add(Me.txtRho)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txtTau)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtEps)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtLambda)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtSpessVetro)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtDescrVetro)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(638, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(249, 284)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        '
        'cmdSalvaVetro
        '
        Me.cmdSalvaVetro.Location = New System.Drawing.Point(13, 238)
        Me.cmdSalvaVetro.Name = "cmdSalvaVetro"
        Me.cmdSalvaVetro.Size = New System.Drawing.Size(75, 40)
        Me.cmdSalvaVetro.TabIndex = 17
        Me.cmdSalvaVetro.Text = "Salva vetro"
        Me.cmdSalvaVetro.UseVisualStyleBackColor = True
        '
        'cmdAggiungi
        '
        Me.cmdAggiungi.Location = New System.Drawing.Point(162, 238)
        Me.cmdAggiungi.Name = "cmdAggiungi"
        Me.cmdAggiungi.Size = New System.Drawing.Size(75, 40)
        Me.cmdAggiungi.TabIndex = 16
        Me.cmdAggiungi.Text = "Inserisci vetro"
        Me.cmdAggiungi.UseVisualStyleBackColor = True
        '
        'txtRho
        '
        Me.txtRho.Location = New System.Drawing.Point(111, 178)
        Me.txtRho.Name = "txtRho"
        Me.txtRho.Size = New System.Drawing.Size(50, 20)
        Me.txtRho.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(43, 181)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 13)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Riflessione"
        '
        'txtTau
        '
        Me.txtTau.Location = New System.Drawing.Point(111, 152)
        Me.txtTau.Name = "txtTau"
        Me.txtTau.Size = New System.Drawing.Size(50, 20)
        Me.txtTau.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(35, 155)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Trasparenza"
        '
        'txtEps
        '
        Me.txtEps.Location = New System.Drawing.Point(111, 126)
        Me.txtEps.Name = "txtEps"
        Me.txtEps.Size = New System.Drawing.Size(50, 20)
        Me.txtEps.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(50, 129)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Emissivtà"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(167, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "W/mK"
        '
        'txtLambda
        '
        Me.txtLambda.Location = New System.Drawing.Point(111, 100)
        Me.txtLambda.Name = "txtLambda"
        Me.txtLambda.Size = New System.Drawing.Size(50, 20)
        Me.txtLambda.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(38, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Conduttività"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(167, 77)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "mm"
        '
        'txtSpessVetro
        '
        Me.txtSpessVetro.Location = New System.Drawing.Point(111, 74)
        Me.txtSpessVetro.Name = "txtSpessVetro"
        Me.txtSpessVetro.Size = New System.Drawing.Size(50, 20)
        Me.txtSpessVetro.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(50, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Spessore"
        '
        'txtDescrVetro
        '
        Me.txtDescrVetro.Location = New System.Drawing.Point(11, 37)
        Me.txtDescrVetro.Name = "txtDescrVetro"
        Me.txtDescrVetro.Size = New System.Drawing.Size(226, 20)
        Me.txtDescrVetro.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Descrizione"
        '
        'btnElimVetro
        '
        Me.btnElimVetro.Location = New System.Drawing.Point(539, 248)
        Me.btnElimVetro.Name = "btnElimVetro"
        Me.btnElimVetro.Size = New System.Drawing.Size(80, 40)
        Me.btnElimVetro.TabIndex = 8
        Me.btnElimVetro.Text = "Elimina Vetro"
        Me.btnElimVetro.UseVisualStyleBackColor = True
        '
        'grdVetri
        '
        Me.grdVetri.AllowUserToAddRows = False
        Me.grdVetri.AllowUserToDeleteRows = False
        Me.grdVetri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdVetri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdVetri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.descri, Me.spesso, Me.cond, Me.emissi, Me.tras, Me.rifl})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdVetri.DefaultCellStyle = DataGridViewCellStyle4
        Me.grdVetri.Location = New System.Drawing.Point(6, 19)
        Me.grdVetri.Name = "grdVetri"
        Me.grdVetri.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdVetri.Size = New System.Drawing.Size(626, 220)
        Me.grdVetri.TabIndex = 0
        '
        'descri
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.descri.DefaultCellStyle = DataGridViewCellStyle3
        Me.descri.HeaderText = "Descrizione"
        Me.descri.Name = "descri"
        Me.descri.Width = 220
        '
        'spesso
        '
        Me.spesso.HeaderText = "Spessore [mm]"
        Me.spesso.Name = "spesso"
        Me.spesso.Width = 60
        '
        'cond
        '
        Me.cond.HeaderText = "Conduttività [W/mK]"
        Me.cond.Name = "cond"
        Me.cond.Width = 60
        '
        'emissi
        '
        Me.emissi.HeaderText = "Emissività"
        Me.emissi.Name = "emissi"
        Me.emissi.Width = 60
        '
        'tras
        '
        Me.tras.HeaderText = "Fattore di trasparenza"
        Me.tras.Name = "tras"
        Me.tras.Width = 60
        '
        'rifl
        '
        Me.rifl.HeaderText = "Fattore di riflessione"
        Me.rifl.Name = "rifl"
        Me.rifl.Width = 60
        '
        'pnlInterc
        '
        Me.pnlInterc.Controls.Add(Me.grpResInterc)
        Me.pnlInterc.Controls.Add(Me.Label17)
        Me.pnlInterc.Controls.Add(Me.btnAggInterc)
        Me.pnlInterc.Controls.Add(Me.Label19)
        Me.pnlInterc.Controls.Add(Me.txtSpessInterc)
        Me.pnlInterc.Location = New System.Drawing.Point(655, 135)
        Me.pnlInterc.Name = "pnlInterc"
        Me.pnlInterc.Size = New System.Drawing.Size(251, 210)
        Me.pnlInterc.TabIndex = 9
        Me.pnlInterc.TabStop = False
        Me.pnlInterc.Text = "Caratteristiche dell'intercapedine"
        Me.pnlInterc.Visible = False
        '
        'grpResInterc
        '
        Me.grpResInterc.Controls.Add(Me.rbtCalcRes)
        Me.grpResInterc.Controls.Add(Me.rbtInsRes)
        Me.grpResInterc.Controls.Add(Me.pnlResInterc)
        Me.grpResInterc.Controls.Add(Me.grpGas)
        Me.grpResInterc.Location = New System.Drawing.Point(7, 74)
        Me.grpResInterc.Name = "grpResInterc"
        Me.grpResInterc.Size = New System.Drawing.Size(235, 130)
        Me.grpResInterc.TabIndex = 21
        Me.grpResInterc.TabStop = False
        Me.grpResInterc.Text = "Resistenza"
        '
        'rbtCalcRes
        '
        Me.rbtCalcRes.AutoSize = True
        Me.rbtCalcRes.Location = New System.Drawing.Point(16, 48)
        Me.rbtCalcRes.Name = "rbtCalcRes"
        Me.rbtCalcRes.Size = New System.Drawing.Size(110, 17)
        Me.rbtCalcRes.TabIndex = 22
        Me.rbtCalcRes.TabStop = True
        Me.rbtCalcRes.Tag = "2"
        Me.rbtCalcRes.Text = "Calcola resistenza"
        Me.rbtCalcRes.UseVisualStyleBackColor = True
        '
        'rbtInsRes
        '
        Me.rbtInsRes.AutoSize = True
        Me.rbtInsRes.Location = New System.Drawing.Point(16, 25)
        Me.rbtInsRes.Name = "rbtInsRes"
        Me.rbtInsRes.Size = New System.Drawing.Size(113, 17)
        Me.rbtInsRes.TabIndex = 21
        Me.rbtInsRes.TabStop = True
        Me.rbtInsRes.Tag = "1"
        Me.rbtInsRes.Text = "Inserisci resistenza"
        Me.rbtInsRes.UseVisualStyleBackColor = True
        '
        'pnlResInterc
        '
        Me.pnlResInterc.Controls.Add(Me.Label13)
        Me.pnlResInterc.Controls.Add(Me.txtResInterc)
        Me.pnlResInterc.Controls.Add(Me.Label15)
        Me.pnlResInterc.Location = New System.Drawing.Point(6, 76)
        Me.pnlResInterc.Name = "pnlResInterc"
        Me.pnlResInterc.Size = New System.Drawing.Size(194, 30)
        Me.pnlResInterc.TabIndex = 20
        Me.pnlResInterc.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(138, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "m²K/W"
        '
        'txtResInterc
        '
        Me.txtResInterc.Location = New System.Drawing.Point(82, 6)
        Me.txtResInterc.Name = "txtResInterc"
        Me.txtResInterc.Size = New System.Drawing.Size(50, 20)
        Me.txtResInterc.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 13)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Resistenza"
        '
        'grpGas
        '
        Me.grpGas.Controls.Add(Me.rbtGasKrypton)
        Me.grpGas.Controls.Add(Me.rbtGasSF6)
        Me.grpGas.Controls.Add(Me.rbtGasArgon)
        Me.grpGas.Controls.Add(Me.rbtGasAria)
        Me.grpGas.Location = New System.Drawing.Point(2, 79)
        Me.grpGas.Name = "grpGas"
        Me.grpGas.Size = New System.Drawing.Size(226, 43)
        Me.grpGas.TabIndex = 14
        Me.grpGas.TabStop = False
        Me.grpGas.Visible = False
        '
        'rbtGasKrypton
        '
        Me.rbtGasKrypton.AutoSize = True
        Me.rbtGasKrypton.Location = New System.Drawing.Point(161, 17)
        Me.rbtGasKrypton.Name = "rbtGasKrypton"
        Me.rbtGasKrypton.Size = New System.Drawing.Size(61, 17)
        Me.rbtGasKrypton.TabIndex = 3
        Me.rbtGasKrypton.TabStop = True
        Me.rbtGasKrypton.Tag = "4"
        Me.rbtGasKrypton.Text = "Krypton"
        Me.rbtGasKrypton.UseVisualStyleBackColor = True
        '
        'rbtGasSF6
        '
        Me.rbtGasSF6.AutoSize = True
        Me.rbtGasSF6.Location = New System.Drawing.Point(115, 17)
        Me.rbtGasSF6.Name = "rbtGasSF6"
        Me.rbtGasSF6.Size = New System.Drawing.Size(44, 17)
        Me.rbtGasSF6.TabIndex = 2
        Me.rbtGasSF6.TabStop = True
        Me.rbtGasSF6.Tag = "3"
        Me.rbtGasSF6.Text = "SF6"
        Me.rbtGasSF6.UseVisualStyleBackColor = True
        '
        'rbtGasArgon
        '
        Me.rbtGasArgon.AutoSize = True
        Me.rbtGasArgon.Location = New System.Drawing.Point(57, 17)
        Me.rbtGasArgon.Name = "rbtGasArgon"
        Me.rbtGasArgon.Size = New System.Drawing.Size(53, 17)
        Me.rbtGasArgon.TabIndex = 1
        Me.rbtGasArgon.TabStop = True
        Me.rbtGasArgon.Tag = "2"
        Me.rbtGasArgon.Text = "Argon"
        Me.rbtGasArgon.UseVisualStyleBackColor = True
        '
        'rbtGasAria
        '
        Me.rbtGasAria.AutoSize = True
        Me.rbtGasAria.Location = New System.Drawing.Point(8, 17)
        Me.rbtGasAria.Name = "rbtGasAria"
        Me.rbtGasAria.Size = New System.Drawing.Size(43, 17)
        Me.rbtGasAria.TabIndex = 0
        Me.rbtGasAria.TabStop = True
        Me.rbtGasAria.Tag = "1"
        Me.rbtGasAria.Text = "Aria"
        Me.rbtGasAria.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(121, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "mm"
        '
        'btnAggInterc
        '
        Me.btnAggInterc.Enabled = False
        Me.btnAggInterc.Location = New System.Drawing.Point(161, 26)
        Me.btnAggInterc.Name = "btnAggInterc"
        Me.btnAggInterc.Size = New System.Drawing.Size(80, 40)
        Me.btnAggInterc.TabIndex = 19
        Me.btnAggInterc.Text = "Inserisci intercapedine"
        Me.btnAggInterc.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Spessore"
        '
        'txtSpessInterc
        '
        Me.txtSpessInterc.Location = New System.Drawing.Point(69, 37)
        Me.txtSpessInterc.Name = "txtSpessInterc"
        Me.txtSpessInterc.Size = New System.Drawing.Size(50, 20)
        Me.txtSpessInterc.TabIndex = 9
        '
        'errVetri
        '
        Me.errVetri.ContainerControl = Me
        '
        'frmVetri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(918, 710)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlInterc)
        Me.Controls.Add(Me.fraVetri)
        Me.Controls.Add(Me.fraRis)
        Me.Controls.Add(Me.grdSerr)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grpNrVetri)
        Me.Name = "frmVetri"
        Me.Text = "Superficie trasparente"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpNrVetri.ResumeLayout(False)
        Me.grpNrVetri.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdSerr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRis.ResumeLayout(False)
        Me.fraRis.PerformLayout()
        Me.fraVetri.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.grdVetri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInterc.ResumeLayout(False)
        Me.pnlInterc.PerformLayout()
        Me.grpResInterc.ResumeLayout(False)
        Me.grpResInterc.PerformLayout()
        Me.pnlResInterc.ResumeLayout(False)
        Me.pnlResInterc.PerformLayout()
        Me.grpGas.ResumeLayout(False)
        Me.grpGas.PerformLayout()
        CType(Me.errVetri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpNrVetri As System.Windows.Forms.GroupBox
    Friend WithEvents rbtVetri3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtVetri2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtVetri1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIncl As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grdSerr As System.Windows.Forms.DataGridView
    Friend WithEvents fraRis As System.Windows.Forms.GroupBox
    Friend WithEvents lblQ As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblTau As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents fraVetri As System.Windows.Forms.GroupBox
    Friend WithEvents grdVetri As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRho As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTau As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtEps As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtLambda As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSpessVetro As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDescrVetro As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnElimVetro As System.Windows.Forms.Button
    Friend WithEvents cmdSalvaVetro As System.Windows.Forms.Button
    Friend WithEvents cmdAggiungi As System.Windows.Forms.Button
    Friend WithEvents pnlInterc As System.Windows.Forms.GroupBox
    Friend WithEvents grpGas As System.Windows.Forms.GroupBox
    Friend WithEvents rbtGasKrypton As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGasSF6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGasArgon As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGasAria As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtResInterc As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtSpessInterc As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnAggInterc As System.Windows.Forms.Button
    Friend WithEvents txtUw As System.Windows.Forms.TextBox
    Friend WithEvents errVetri As System.Windows.Forms.ErrorProvider
    Friend WithEvents spess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resist As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fatttrasp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fattrifls As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlResInterc As System.Windows.Forms.Panel
    Friend WithEvents grpResInterc As System.Windows.Forms.GroupBox
    Friend WithEvents rbtCalcRes As System.Windows.Forms.RadioButton
    Friend WithEvents rbtInsRes As System.Windows.Forms.RadioButton
    Friend WithEvents descri As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents spesso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cond As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents emissi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rifl As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
