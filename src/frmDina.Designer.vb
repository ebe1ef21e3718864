<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDina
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDina))
        Me.btnCalc = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblYie = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblU = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblFa = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblPhi = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.picTemp = New System.Windows.Forms.PictureBox
        Me.btnExp = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblYee = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblMassaSup = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblRes = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblSpess = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblCi = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.lblCe = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblYii = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblPhiPhi = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.lblPhiT = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.lblCiA = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lblCeA = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.chkHe = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblCp = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.lblDelta = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblQi = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.lblQe = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblRappPhi = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblRappT = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblYiiA = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblYeeA = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblPhiA = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblFaA = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lblYieA = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.picGraf = New System.Windows.Forms.PictureBox
        Me.nrOra = New System.Windows.Forms.NumericUpDown
        Me.btnCanc = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbtBordoLin = New System.Windows.Forms.RadioButton
        Me.rbtBordoPer = New System.Windows.Forms.RadioButton
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtTiMin = New System.Windows.Forms.TextBox
        Me.lblTi2 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtTiMax = New System.Windows.Forms.TextBox
        Me.lblTi1 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtTeMin = New System.Windows.Forms.TextBox
        Me.lblTe2 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTeMax = New System.Windows.Forms.TextBox
        Me.lblTe1 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblGreen = New System.Windows.Forms.Label
        Me.lblOrange = New System.Windows.Forms.Label
        Me.lblMagenta = New System.Windows.Forms.Label
        Me.lblRed = New System.Windows.Forms.Label
        Me.lblPurple = New System.Windows.Forms.Label
        Me.rbtGrafFlussi = New System.Windows.Forms.RadioButton
        Me.rbtGrafTemp = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblIter = New System.Windows.Forms.Label
        CType(Me.picTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picGraf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nrOra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCalc
        '
        Me.btnCalc.BackColor = System.Drawing.SystemColors.Control
        Me.btnCalc.Enabled = False
        Me.btnCalc.Location = New System.Drawing.Point(27, 487)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(80, 40)
        Me.btnCalc.TabIndex = 0
        Me.btnCalc.Text = "Calcola"
        Me.btnCalc.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Trasmittanza periodica"
        '
        'lblYie
        '
        Me.lblYie.BackColor = System.Drawing.SystemColors.Control
        Me.lblYie.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYie.Location = New System.Drawing.Point(137, 29)
        Me.lblYie.Name = "lblYie"
        Me.lblYie.Size = New System.Drawing.Size(50, 20)
        Me.lblYie.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(193, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "W/m²K"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(159, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "W/m²K"
        '
        'lblU
        '
        Me.lblU.BackColor = System.Drawing.SystemColors.Control
        Me.lblU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblU.Location = New System.Drawing.Point(103, 151)
        Me.lblU.Name = "lblU"
        Me.lblU.Size = New System.Drawing.Size(50, 20)
        Me.lblU.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Trasmittanza"
        '
        'lblFa
        '
        Me.lblFa.BackColor = System.Drawing.SystemColors.Control
        Me.lblFa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFa.Location = New System.Drawing.Point(137, 59)
        Me.lblFa.Name = "lblFa"
        Me.lblFa.Size = New System.Drawing.Size(50, 20)
        Me.lblFa.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(59, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Attenuazione"
        '
        'lblPhi
        '
        Me.lblPhi.BackColor = System.Drawing.SystemColors.Control
        Me.lblPhi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPhi.Location = New System.Drawing.Point(137, 89)
        Me.lblPhi.Name = "lblPhi"
        Me.lblPhi.Size = New System.Drawing.Size(50, 20)
        Me.lblPhi.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(65, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Sfasamento"
        '
        'picTemp
        '
        Me.picTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTemp.Location = New System.Drawing.Point(224, 273)
        Me.picTemp.Name = "picTemp"
        Me.picTemp.Size = New System.Drawing.Size(500, 300)
        Me.picTemp.TabIndex = 12
        Me.picTemp.TabStop = False
        '
        'btnExp
        '
        Me.btnExp.BackColor = System.Drawing.SystemColors.Control
        Me.btnExp.Enabled = False
        Me.btnExp.Location = New System.Drawing.Point(27, 533)
        Me.btnExp.Name = "btnExp"
        Me.btnExp.Size = New System.Drawing.Size(80, 40)
        Me.btnExp.TabIndex = 13
        Me.btnExp.Text = "Esporta dati"
        Me.btnExp.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(193, 122)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "W/m²K"
        '
        'lblYee
        '
        Me.lblYee.BackColor = System.Drawing.SystemColors.Control
        Me.lblYee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYee.Location = New System.Drawing.Point(137, 119)
        Me.lblYee.Name = "lblYee"
        Me.lblYee.Size = New System.Drawing.Size(50, 20)
        Me.lblYee.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 122)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Ammettenza esterna"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblMassaSup)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.lblRes)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.lblSpess)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblU)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(219, 191)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametri statici"
        '
        'lblMassaSup
        '
        Me.lblMassaSup.BackColor = System.Drawing.SystemColors.Control
        Me.lblMassaSup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMassaSup.Location = New System.Drawing.Point(103, 70)
        Me.lblMassaSup.Name = "lblMassaSup"
        Me.lblMassaSup.Size = New System.Drawing.Size(50, 20)
        Me.lblMassaSup.TabIndex = 29
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(159, 71)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 13)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "kg/m²"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 70)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(94, 13)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "Massa superficiale"
        '
        'lblRes
        '
        Me.lblRes.BackColor = System.Drawing.SystemColors.Control
        Me.lblRes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRes.Location = New System.Drawing.Point(103, 108)
        Me.lblRes.Name = "lblRes"
        Me.lblRes.Size = New System.Drawing.Size(50, 20)
        Me.lblRes.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(159, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "m²K/W"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(38, 108)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Resistenza"
        '
        'lblSpess
        '
        Me.lblSpess.BackColor = System.Drawing.SystemColors.Control
        Me.lblSpess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpess.Location = New System.Drawing.Point(103, 31)
        Me.lblSpess.Name = "lblSpess"
        Me.lblSpess.Size = New System.Drawing.Size(50, 20)
        Me.lblSpess.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(159, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "m"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Spessore totale"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.lblCi)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.lblCe)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.lblYii)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lblYee)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lblPhi)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.lblFa)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lblYie)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(260, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 244)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Parametri dinamici da matrice"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(193, 213)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 13)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "kJ/m²K"
        '
        'lblCi
        '
        Me.lblCi.BackColor = System.Drawing.SystemColors.Control
        Me.lblCi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCi.Location = New System.Drawing.Point(137, 209)
        Me.lblCi.Name = "lblCi"
        Me.lblCi.Size = New System.Drawing.Size(50, 20)
        Me.lblCi.TabIndex = 28
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(44, 210)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(84, 13)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "Capacità interna"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(193, 182)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 13)
        Me.Label43.TabIndex = 26
        Me.Label43.Text = "kJ/m²K"
        '
        'lblCe
        '
        Me.lblCe.BackColor = System.Drawing.SystemColors.Control
        Me.lblCe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCe.Location = New System.Drawing.Point(137, 179)
        Me.lblCe.Name = "lblCe"
        Me.lblCe.Size = New System.Drawing.Size(50, 20)
        Me.lblCe.TabIndex = 25
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(41, 182)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(87, 13)
        Me.Label45.TabIndex = 24
        Me.Label45.Text = "Capacità esterna"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(193, 153)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "W/m²K"
        '
        'lblYii
        '
        Me.lblYii.BackColor = System.Drawing.SystemColors.Control
        Me.lblYii.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYii.Location = New System.Drawing.Point(137, 149)
        Me.lblYii.Name = "lblYii"
        Me.lblYii.Size = New System.Drawing.Size(50, 20)
        Me.lblYii.TabIndex = 22
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(28, 150)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 13)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Ammettenza interna"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblPhiPhi)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.lblPhiT)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.lblCiA)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.lblCeA)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.chkHe)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.lblCp)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.lblDelta)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.lblQi)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.lblQe)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.lblRappPhi)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.lblRappT)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.lblYiiA)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.lblYeeA)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.lblPhiA)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.lblFaA)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.lblYieA)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Location = New System.Drawing.Point(538, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(505, 244)
        Me.GroupBox3.TabIndex = 25
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Parametri dinamici da simulazione"
        '
        'lblPhiPhi
        '
        Me.lblPhiPhi.BackColor = System.Drawing.SystemColors.Control
        Me.lblPhiPhi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPhiPhi.Location = New System.Drawing.Point(294, 90)
        Me.lblPhiPhi.Name = "lblPhiPhi"
        Me.lblPhiPhi.Size = New System.Drawing.Size(50, 20)
        Me.lblPhiPhi.TabIndex = 51
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(191, 84)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 26)
        Me.Label50.TabIndex = 50
        Me.Label50.Text = "Sfasamento rispetto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ai flussi"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPhiT
        '
        Me.lblPhiT.BackColor = System.Drawing.SystemColors.Control
        Me.lblPhiT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPhiT.Location = New System.Drawing.Point(294, 59)
        Me.lblPhiT.Name = "lblPhiT"
        Me.lblPhiT.Size = New System.Drawing.Size(50, 20)
        Me.lblPhiT.TabIndex = 49
        Me.lblPhiT.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(191, 54)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 26)
        Me.Label44.TabIndex = 48
        Me.Label44.Text = "Sfasamento rispetto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "alle temperature"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label44.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(156, 213)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 13)
        Me.Label46.TabIndex = 47
        Me.Label46.Text = "W/m²K"
        '
        'lblCiA
        '
        Me.lblCiA.BackColor = System.Drawing.SystemColors.Control
        Me.lblCiA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCiA.Location = New System.Drawing.Point(100, 209)
        Me.lblCiA.Name = "lblCiA"
        Me.lblCiA.Size = New System.Drawing.Size(50, 20)
        Me.lblCiA.TabIndex = 46
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(49, 203)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(49, 26)
        Me.Label48.TabIndex = 45
        Me.Label48.Text = "Capacità" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interna"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(156, 182)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(41, 13)
        Me.Label49.TabIndex = 44
        Me.Label49.Text = "W/m²K"
        '
        'lblCeA
        '
        Me.lblCeA.BackColor = System.Drawing.SystemColors.Control
        Me.lblCeA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCeA.Location = New System.Drawing.Point(100, 179)
        Me.lblCeA.Name = "lblCeA"
        Me.lblCeA.Size = New System.Drawing.Size(50, 20)
        Me.lblCeA.TabIndex = 43
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(49, 173)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(49, 26)
        Me.Label51.TabIndex = 42
        Me.Label51.Text = "Capacità" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "esterna"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkHe
        '
        Me.chkHe.AutoSize = True
        Me.chkHe.Location = New System.Drawing.Point(395, 32)
        Me.chkHe.Name = "chkHe"
        Me.chkHe.Size = New System.Drawing.Size(97, 17)
        Me.chkHe.TabIndex = 41
        Me.chkHe.Text = "Elimina liminare"
        Me.chkHe.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(453, 154)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "J/kg K"
        '
        'lblCp
        '
        Me.lblCp.BackColor = System.Drawing.SystemColors.Control
        Me.lblCp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCp.Location = New System.Drawing.Point(403, 153)
        Me.lblCp.Name = "lblCp"
        Me.lblCp.Size = New System.Drawing.Size(50, 20)
        Me.lblCp.TabIndex = 39
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(368, 139)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(113, 13)
        Me.Label35.TabIndex = 38
        Me.Label35.Text = "Calore specifico medio"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(453, 91)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 13)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "m"
        '
        'lblDelta
        '
        Me.lblDelta.BackColor = System.Drawing.SystemColors.Control
        Me.lblDelta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDelta.Location = New System.Drawing.Point(403, 90)
        Me.lblDelta.Name = "lblDelta"
        Me.lblDelta.Size = New System.Drawing.Size(50, 20)
        Me.lblDelta.TabIndex = 36
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(369, 74)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(130, 13)
        Me.Label40.TabIndex = 35
        Me.Label40.Text = "Profondità di penetrazione"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(346, 214)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 13)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "kJ/m²"
        '
        'lblQi
        '
        Me.lblQi.BackColor = System.Drawing.SystemColors.Control
        Me.lblQi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQi.Location = New System.Drawing.Point(293, 213)
        Me.lblQi.Name = "lblQi"
        Me.lblQi.Size = New System.Drawing.Size(50, 20)
        Me.lblQi.TabIndex = 33
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(245, 207)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(46, 26)
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "Energia " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interna"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(346, 183)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(34, 13)
        Me.Label34.TabIndex = 31
        Me.Label34.Text = "kJ/m²"
        '
        'lblQe
        '
        Me.lblQe.BackColor = System.Drawing.SystemColors.Control
        Me.lblQe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQe.Location = New System.Drawing.Point(293, 182)
        Me.lblQe.Name = "lblQe"
        Me.lblQe.Size = New System.Drawing.Size(50, 20)
        Me.lblQe.TabIndex = 30
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(245, 176)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(43, 26)
        Me.Label42.TabIndex = 29
        Me.Label42.Text = "Energia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "esterna"
        '
        'lblRappPhi
        '
        Me.lblRappPhi.BackColor = System.Drawing.SystemColors.Control
        Me.lblRappPhi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRappPhi.Location = New System.Drawing.Point(294, 151)
        Me.lblRappPhi.Name = "lblRappPhi"
        Me.lblRappPhi.Size = New System.Drawing.Size(50, 20)
        Me.lblRappPhi.TabIndex = 28
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(236, 152)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(52, 13)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "PhiI/PhiE"
        '
        'lblRappT
        '
        Me.lblRappT.BackColor = System.Drawing.SystemColors.Control
        Me.lblRappT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRappT.Location = New System.Drawing.Point(294, 121)
        Me.lblRappT.Name = "lblRappT"
        Me.lblRappT.Size = New System.Drawing.Size(50, 20)
        Me.lblRappT.TabIndex = 26
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(218, 122)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 13)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "TsupI/TsupE"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(156, 153)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "W/m²K"
        '
        'lblYiiA
        '
        Me.lblYiiA.BackColor = System.Drawing.SystemColors.Control
        Me.lblYiiA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYiiA.Location = New System.Drawing.Point(100, 149)
        Me.lblYiiA.Name = "lblYiiA"
        Me.lblYiiA.Size = New System.Drawing.Size(50, 20)
        Me.lblYiiA.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(30, 146)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 26)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "Ammettenza " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interna"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(156, 122)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "W/m²K"
        '
        'lblYeeA
        '
        Me.lblYeeA.BackColor = System.Drawing.SystemColors.Control
        Me.lblYeeA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYeeA.Location = New System.Drawing.Point(100, 119)
        Me.lblYeeA.Name = "lblYeeA"
        Me.lblYeeA.Size = New System.Drawing.Size(50, 20)
        Me.lblYeeA.TabIndex = 19
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(30, 115)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 26)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "Ammettenza " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "esterna"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPhiA
        '
        Me.lblPhiA.BackColor = System.Drawing.SystemColors.Control
        Me.lblPhiA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPhiA.Location = New System.Drawing.Point(100, 89)
        Me.lblPhiA.Name = "lblPhiA"
        Me.lblPhiA.Size = New System.Drawing.Size(50, 20)
        Me.lblPhiA.TabIndex = 11
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 83)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 26)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "Sfasamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "temperatura/flusso" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFaA
        '
        Me.lblFaA.BackColor = System.Drawing.SystemColors.Control
        Me.lblFaA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFaA.Location = New System.Drawing.Point(100, 59)
        Me.lblFaA.Name = "lblFaA"
        Me.lblFaA.Size = New System.Drawing.Size(50, 20)
        Me.lblFaA.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(29, 62)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(69, 13)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Attenuazione"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(156, 30)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 13)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "W/m²K"
        '
        'lblYieA
        '
        Me.lblYieA.BackColor = System.Drawing.SystemColors.Control
        Me.lblYieA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYieA.Location = New System.Drawing.Point(100, 28)
        Me.lblYieA.Name = "lblYieA"
        Me.lblYieA.Size = New System.Drawing.Size(50, 20)
        Me.lblYieA.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(28, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 26)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Trasmittanza " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "periodica"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picGraf
        '
        Me.picGraf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGraf.Location = New System.Drawing.Point(743, 273)
        Me.picGraf.Name = "picGraf"
        Me.picGraf.Size = New System.Drawing.Size(300, 300)
        Me.picGraf.TabIndex = 26
        Me.picGraf.TabStop = False
        '
        'nrOra
        '
        Me.nrOra.Enabled = False
        Me.nrOra.Location = New System.Drawing.Point(873, 605)
        Me.nrOra.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.nrOra.Name = "nrOra"
        Me.nrOra.Size = New System.Drawing.Size(45, 20)
        Me.nrOra.TabIndex = 27
        '
        'btnCanc
        '
        Me.btnCanc.Location = New System.Drawing.Point(942, 593)
        Me.btnCanc.Name = "btnCanc"
        Me.btnCanc.Size = New System.Drawing.Size(80, 40)
        Me.btnCanc.TabIndex = 28
        Me.btnCanc.Text = "Cancella"
        Me.btnCanc.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbtBordoLin)
        Me.GroupBox4.Controls.Add(Me.rbtBordoPer)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.txtTiMin)
        Me.GroupBox4.Controls.Add(Me.lblTi2)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.txtTiMax)
        Me.GroupBox4.Controls.Add(Me.lblTi1)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtTeMin)
        Me.GroupBox4.Controls.Add(Me.lblTe2)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txtTeMax)
        Me.GroupBox4.Controls.Add(Me.lblTe1)
        Me.GroupBox4.Location = New System.Drawing.Point(27, 273)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(187, 208)
        Me.GroupBox4.TabIndex = 29
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Condizioni al contorno"
        '
        'rbtBordoLin
        '
        Me.rbtBordoLin.AutoSize = True
        Me.rbtBordoLin.Location = New System.Drawing.Point(101, 30)
        Me.rbtBordoLin.Name = "rbtBordoLin"
        Me.rbtBordoLin.Size = New System.Drawing.Size(56, 17)
        Me.rbtBordoLin.TabIndex = 21
        Me.rbtBordoLin.Tag = "1"
        Me.rbtBordoLin.Text = "Lineari"
        Me.rbtBordoLin.UseVisualStyleBackColor = True
        '
        'rbtBordoPer
        '
        Me.rbtBordoPer.AutoSize = True
        Me.rbtBordoPer.Checked = True
        Me.rbtBordoPer.Location = New System.Drawing.Point(20, 30)
        Me.rbtBordoPer.Name = "rbtBordoPer"
        Me.rbtBordoPer.Size = New System.Drawing.Size(75, 17)
        Me.rbtBordoPer.TabIndex = 20
        Me.rbtBordoPer.TabStop = True
        Me.rbtBordoPer.Tag = "0"
        Me.rbtBordoPer.Text = "Periodiche"
        Me.rbtBordoPer.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(157, 139)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(18, 13)
        Me.Label33.TabIndex = 19
        Me.Label33.Text = "°C"
        '
        'txtTiMin
        '
        Me.txtTiMin.Location = New System.Drawing.Point(101, 136)
        Me.txtTiMin.Name = "txtTiMin"
        Me.txtTiMin.Size = New System.Drawing.Size(50, 20)
        Me.txtTiMin.TabIndex = 18
        Me.txtTiMin.Text = "26"
        '
        'lblTi2
        '
        Me.lblTi2.AutoSize = True
        Me.lblTi2.Location = New System.Drawing.Point(21, 132)
        Me.lblTi2.Name = "lblTi2"
        Me.lblTi2.Size = New System.Drawing.Size(74, 26)
        Me.lblTi2.TabIndex = 17
        Me.lblTi2.Text = "Temperatura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interna minima"
        Me.lblTi2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(157, 174)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(18, 13)
        Me.Label30.TabIndex = 16
        Me.Label30.Text = "°C"
        '
        'txtTiMax
        '
        Me.txtTiMax.Location = New System.Drawing.Point(101, 171)
        Me.txtTiMax.Name = "txtTiMax"
        Me.txtTiMax.Size = New System.Drawing.Size(50, 20)
        Me.txtTiMax.TabIndex = 15
        Me.txtTiMax.Text = "26"
        '
        'lblTi1
        '
        Me.lblTi1.AutoSize = True
        Me.lblTi1.Location = New System.Drawing.Point(13, 167)
        Me.lblTi1.Name = "lblTi1"
        Me.lblTi1.Size = New System.Drawing.Size(82, 26)
        Me.lblTi1.TabIndex = 14
        Me.lblTi1.Text = "Temperatura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interna massima"
        Me.lblTi1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(158, 67)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 13)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "°C"
        '
        'txtTeMin
        '
        Me.txtTeMin.Location = New System.Drawing.Point(102, 64)
        Me.txtTeMin.Name = "txtTeMin"
        Me.txtTeMin.Size = New System.Drawing.Size(50, 20)
        Me.txtTeMin.TabIndex = 12
        Me.txtTeMin.Text = "20"
        '
        'lblTe2
        '
        Me.lblTe2.AutoSize = True
        Me.lblTe2.Location = New System.Drawing.Point(19, 60)
        Me.lblTe2.Name = "lblTe2"
        Me.lblTe2.Size = New System.Drawing.Size(77, 26)
        Me.lblTe2.TabIndex = 11
        Me.lblTe2.Text = "Temperatura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "esterna minima"
        Me.lblTe2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(157, 103)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(18, 13)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "°C"
        '
        'txtTeMax
        '
        Me.txtTeMax.Location = New System.Drawing.Point(101, 100)
        Me.txtTeMax.Name = "txtTeMax"
        Me.txtTeMax.Size = New System.Drawing.Size(50, 20)
        Me.txtTeMax.TabIndex = 9
        Me.txtTeMax.Text = "65"
        '
        'lblTe1
        '
        Me.lblTe1.AutoSize = True
        Me.lblTe1.Location = New System.Drawing.Point(10, 94)
        Me.lblTe1.Name = "lblTe1"
        Me.lblTe1.Size = New System.Drawing.Size(85, 26)
        Me.lblTe1.TabIndex = 8
        Me.lblTe1.Text = "Temperatura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "esterna massima"
        Me.lblTe1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblGreen)
        Me.GroupBox5.Controls.Add(Me.lblOrange)
        Me.GroupBox5.Controls.Add(Me.lblMagenta)
        Me.GroupBox5.Controls.Add(Me.lblRed)
        Me.GroupBox5.Controls.Add(Me.lblPurple)
        Me.GroupBox5.Controls.Add(Me.rbtGrafFlussi)
        Me.GroupBox5.Controls.Add(Me.rbtGrafTemp)
        Me.GroupBox5.Location = New System.Drawing.Point(223, 582)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(501, 51)
        Me.GroupBox5.TabIndex = 30
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Visualizza"
        '
        'lblGreen
        '
        Me.lblGreen.BackColor = System.Drawing.Color.Green
        Me.lblGreen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGreen.ForeColor = System.Drawing.Color.White
        Me.lblGreen.Location = New System.Drawing.Point(315, 22)
        Me.lblGreen.Name = "lblGreen"
        Me.lblGreen.Size = New System.Drawing.Size(52, 20)
        Me.lblGreen.TabIndex = 6
        Me.lblGreen.Text = "Staz."
        '
        'lblOrange
        '
        Me.lblOrange.BackColor = System.Drawing.Color.Orange
        Me.lblOrange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOrange.ForeColor = System.Drawing.Color.White
        Me.lblOrange.Location = New System.Drawing.Point(250, 22)
        Me.lblOrange.Name = "lblOrange"
        Me.lblOrange.Size = New System.Drawing.Size(52, 20)
        Me.lblOrange.TabIndex = 5
        Me.lblOrange.Text = "Sup. est."
        '
        'lblMagenta
        '
        Me.lblMagenta.BackColor = System.Drawing.Color.Magenta
        Me.lblMagenta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMagenta.ForeColor = System.Drawing.Color.White
        Me.lblMagenta.Location = New System.Drawing.Point(380, 22)
        Me.lblMagenta.Name = "lblMagenta"
        Me.lblMagenta.Size = New System.Drawing.Size(50, 20)
        Me.lblMagenta.TabIndex = 4
        Me.lblMagenta.Text = "Sup. int."
        '
        'lblRed
        '
        Me.lblRed.BackColor = System.Drawing.Color.Red
        Me.lblRed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRed.ForeColor = System.Drawing.Color.White
        Me.lblRed.Location = New System.Drawing.Point(187, 22)
        Me.lblRed.Name = "lblRed"
        Me.lblRed.Size = New System.Drawing.Size(50, 20)
        Me.lblRed.TabIndex = 3
        Me.lblRed.Text = "Esterno"
        '
        'lblPurple
        '
        Me.lblPurple.BackColor = System.Drawing.Color.Purple
        Me.lblPurple.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPurple.ForeColor = System.Drawing.Color.White
        Me.lblPurple.Location = New System.Drawing.Point(443, 22)
        Me.lblPurple.Name = "lblPurple"
        Me.lblPurple.Size = New System.Drawing.Size(50, 20)
        Me.lblPurple.TabIndex = 2
        Me.lblPurple.Text = "Interno"
        '
        'rbtGrafFlussi
        '
        Me.rbtGrafFlussi.AutoSize = True
        Me.rbtGrafFlussi.Location = New System.Drawing.Point(114, 21)
        Me.rbtGrafFlussi.Name = "rbtGrafFlussi"
        Me.rbtGrafFlussi.Size = New System.Drawing.Size(51, 17)
        Me.rbtGrafFlussi.TabIndex = 1
        Me.rbtGrafFlussi.Tag = "1"
        Me.rbtGrafFlussi.Text = "Flussi"
        Me.rbtGrafFlussi.UseVisualStyleBackColor = True
        '
        'rbtGrafTemp
        '
        Me.rbtGrafTemp.AutoSize = True
        Me.rbtGrafTemp.Checked = True
        Me.rbtGrafTemp.Location = New System.Drawing.Point(23, 21)
        Me.rbtGrafTemp.Name = "rbtGrafTemp"
        Me.rbtGrafTemp.Size = New System.Drawing.Size(85, 17)
        Me.rbtGrafTemp.TabIndex = 0
        Me.rbtGrafTemp.TabStop = True
        Me.rbtGrafTemp.Tag = "0"
        Me.rbtGrafTemp.Text = "Temperature"
        Me.rbtGrafTemp.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(126, 505)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Iterazioni"
        '
        'lblIter
        '
        Me.lblIter.BackColor = System.Drawing.SystemColors.Control
        Me.lblIter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIter.Location = New System.Drawing.Point(129, 518)
        Me.lblIter.Name = "lblIter"
        Me.lblIter.Size = New System.Drawing.Size(50, 20)
        Me.lblIter.TabIndex = 32
        '
        'frmDina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1049, 775)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblIter)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btnCanc)
        Me.Controls.Add(Me.nrOra)
        Me.Controls.Add(Me.picGraf)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnExp)
        Me.Controls.Add(Me.picTemp)
        Me.Controls.Add(Me.btnCalc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDina"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Simulazione dinamica"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.picGraf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nrOra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblYie As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblU As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblFa As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblPhi As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents picTemp As System.Windows.Forms.PictureBox
    Friend WithEvents btnExp As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblYee As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMassaSup As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblRes As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblSpess As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblYii As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblYiiA As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblYeeA As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblPhiA As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblFaA As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblYieA As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents picGraf As System.Windows.Forms.PictureBox
    Friend WithEvents nrOra As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCanc As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtTiMin As System.Windows.Forms.TextBox
    Friend WithEvents lblTi2 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtTiMax As System.Windows.Forms.TextBox
    Friend WithEvents lblTi1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtTeMin As System.Windows.Forms.TextBox
    Friend WithEvents lblTe2 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTeMax As System.Windows.Forms.TextBox
    Friend WithEvents lblTe1 As System.Windows.Forms.Label
    Friend WithEvents lblRappPhi As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblRappT As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMagenta As System.Windows.Forms.Label
    Friend WithEvents lblRed As System.Windows.Forms.Label
    Friend WithEvents lblPurple As System.Windows.Forms.Label
    Friend WithEvents rbtGrafFlussi As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGrafTemp As System.Windows.Forms.RadioButton
    Friend WithEvents lblOrange As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblIter As System.Windows.Forms.Label
    Friend WithEvents rbtBordoLin As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBordoPer As System.Windows.Forms.RadioButton
    Friend WithEvents lblGreen As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblQi As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblQe As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblCp As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lblDelta As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents chkHe As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblCi As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lblCe As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lblCiA As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lblCeA As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblPhiPhi As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblPhiT As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
End Class
