<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainDalvovex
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
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainDalvovex))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.mnuGen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItemClima = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItemNuovoOpa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItemApriOpa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItemSalvaOpa = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrasp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItemNuovoTrasp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItemApriTrasp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItemSalvaTrasp = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.GuidaMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTep = New System.Windows.Forms.Label
        Me.lblSttTitolo = New System.Windows.Forms.Label
        Me.pnlOpa = New System.Windows.Forms.Panel
        Me.btnDina = New System.Windows.Forms.Button
        Me.btnStruttOpa = New System.Windows.Forms.Button
        Me.btnRelPar = New System.Windows.Forms.Button
        Me.btnVerU = New System.Windows.Forms.Button
        Me.btnVapInterst = New System.Windows.Forms.Button
        Me.btnVapSup = New System.Windows.Forms.Button
        Me.pnlTrasp = New System.Windows.Forms.Panel
        Me.btnRel = New System.Windows.Forms.Button
        Me.btnRisFin = New System.Windows.Forms.Button
        Me.btnPann = New System.Windows.Forms.Button
        Me.btnGiunti = New System.Windows.Forms.Button
        Me.btnTrasp = New System.Windows.Forms.Button
        Me.btnTelaio = New System.Windows.Forms.Button
        Me.btnGeom = New System.Windows.Forms.Button
        Me.MenuStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOpa.SuspendLayout()
        Me.pnlTrasp.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.White
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGen, Me.mnuOpa, Me.mnuTrasp, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1280, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mnuGen
        '
        Me.mnuGen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuItemClima, Me.ToolStripSeparator3, Me.ExitMenuItem})
        Me.mnuGen.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.mnuGen.Name = "mnuGen"
        Me.mnuGen.Size = New System.Drawing.Size(85, 20)
        Me.mnuGen.Text = "&Dati generali"
        '
        'mnuItemClima
        '
        Me.mnuItemClima.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuItemClima.Name = "mnuItemClima"
        Me.mnuItemClima.Size = New System.Drawing.Size(143, 22)
        Me.mnuItemClima.Text = "Dati climatici"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(140, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ExitMenuItem.Text = "E&sci"
        '
        'mnuOpa
        '
        Me.mnuOpa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuItemNuovoOpa, Me.mnuItemApriOpa, Me.mnuItemSalvaOpa})
        Me.mnuOpa.Name = "mnuOpa"
        Me.mnuOpa.Size = New System.Drawing.Size(104, 20)
        Me.mnuOpa.Text = "Elementi opachi"
        '
        'mnuItemNuovoOpa
        '
        Me.mnuItemNuovoOpa.Name = "mnuItemNuovoOpa"
        Me.mnuItemNuovoOpa.Size = New System.Drawing.Size(110, 22)
        Me.mnuItemNuovoOpa.Text = "Nuovo"
        '
        'mnuItemApriOpa
        '
        Me.mnuItemApriOpa.Name = "mnuItemApriOpa"
        Me.mnuItemApriOpa.Size = New System.Drawing.Size(110, 22)
        Me.mnuItemApriOpa.Text = "Apri"
        '
        'mnuItemSalvaOpa
        '
        Me.mnuItemSalvaOpa.Name = "mnuItemSalvaOpa"
        Me.mnuItemSalvaOpa.Size = New System.Drawing.Size(110, 22)
        Me.mnuItemSalvaOpa.Text = "Salva"
        '
        'mnuTrasp
        '
        Me.mnuTrasp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuItemNuovoTrasp, Me.mnuItemApriTrasp, Me.mnuItemSalvaTrasp})
        Me.mnuTrasp.Name = "mnuTrasp"
        Me.mnuTrasp.Size = New System.Drawing.Size(76, 20)
        Me.mnuTrasp.Text = "Serramenti"
        '
        'mnuItemNuovoTrasp
        '
        Me.mnuItemNuovoTrasp.Name = "mnuItemNuovoTrasp"
        Me.mnuItemNuovoTrasp.Size = New System.Drawing.Size(110, 22)
        Me.mnuItemNuovoTrasp.Text = "Nuovo"
        '
        'mnuItemApriTrasp
        '
        Me.mnuItemApriTrasp.Name = "mnuItemApriTrasp"
        Me.mnuItemApriTrasp.Size = New System.Drawing.Size(110, 22)
        Me.mnuItemApriTrasp.Text = "Apri"
        '
        'mnuItemSalvaTrasp
        '
        Me.mnuItemSalvaTrasp.Name = "mnuItemSalvaTrasp"
        Me.mnuItemSalvaTrasp.Size = New System.Drawing.Size(110, 22)
        Me.mnuItemSalvaTrasp.Text = "Salva"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuidaMenuItem, Me.AboutMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(24, 20)
        Me.HelpMenu.Text = "&?"
        Me.HelpMenu.Visible = False
        '
        'GuidaMenuItem
        '
        Me.GuidaMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.GuidaMenuItem.Name = "GuidaMenuItem"
        Me.GuidaMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.GuidaMenuItem.Text = "&Guida in linea"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AboutMenuItem.Text = "&Informazioni su..."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblTep)
        Me.Panel1.Controls.Add(Me.lblSttTitolo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 690)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1280, 56)
        Me.Panel1.TabIndex = 25
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Logo
        Me.PictureBox2.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(196, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(203, -11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(274, 63)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Hygrotherm"
        '
        'lblTep
        '
        Me.lblTep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTep.AutoSize = True
        Me.lblTep.BackColor = System.Drawing.Color.Transparent
        Me.lblTep.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.lblTep.Location = New System.Drawing.Point(1048, 18)
        Me.lblTep.Name = "lblTep"
        Me.lblTep.Size = New System.Drawing.Size(228, 32)
        Me.lblTep.TabIndex = 32
        Me.lblTep.Text = "Sviluppato da Studio Esempio srl per DALVOVEX srl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tutti i diritti sono riservati"
        Me.lblTep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSttTitolo
        '
        Me.lblSttTitolo.AutoSize = True
        Me.lblSttTitolo.BackColor = System.Drawing.Color.Transparent
        Me.lblSttTitolo.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSttTitolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.lblSttTitolo.Location = New System.Drawing.Point(483, 20)
        Me.lblSttTitolo.Name = "lblSttTitolo"
        Me.lblSttTitolo.Size = New System.Drawing.Size(457, 23)
        Me.lblSttTitolo.TabIndex = 31
        Me.lblSttTitolo.Text = "Prestazioni energetiche delle strutture opache e trasparenti"
        '
        'pnlOpa
        '
        Me.pnlOpa.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.pnlOpa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlOpa.Controls.Add(Me.btnDina)
        Me.pnlOpa.Controls.Add(Me.btnStruttOpa)
        Me.pnlOpa.Controls.Add(Me.btnRelPar)
        Me.pnlOpa.Controls.Add(Me.btnVerU)
        Me.pnlOpa.Controls.Add(Me.btnVapInterst)
        Me.pnlOpa.Controls.Add(Me.btnVapSup)
        Me.pnlOpa.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlOpa.Location = New System.Drawing.Point(0, 24)
        Me.pnlOpa.Name = "pnlOpa"
        Me.pnlOpa.Size = New System.Drawing.Size(110, 666)
        Me.pnlOpa.TabIndex = 27
        Me.pnlOpa.Visible = False
        '
        'btnDina
        '
        Me.btnDina.BackColor = System.Drawing.Color.White
        Me.btnDina.Enabled = False
        Me.btnDina.Location = New System.Drawing.Point(4, 227)
        Me.btnDina.Name = "btnDina"
        Me.btnDina.Size = New System.Drawing.Size(100, 50)
        Me.btnDina.TabIndex = 6
        Me.btnDina.Text = "Simulazione dinamica"
        Me.btnDina.UseVisualStyleBackColor = False
        '
        'btnStruttOpa
        '
        Me.btnStruttOpa.BackColor = System.Drawing.Color.White
        Me.btnStruttOpa.Location = New System.Drawing.Point(3, 3)
        Me.btnStruttOpa.Name = "btnStruttOpa"
        Me.btnStruttOpa.Size = New System.Drawing.Size(100, 50)
        Me.btnStruttOpa.TabIndex = 5
        Me.btnStruttOpa.Text = "Definisci struttura"
        Me.btnStruttOpa.UseVisualStyleBackColor = False
        '
        'btnRelPar
        '
        Me.btnRelPar.BackColor = System.Drawing.Color.White
        Me.btnRelPar.Enabled = False
        Me.btnRelPar.Location = New System.Drawing.Point(3, 283)
        Me.btnRelPar.Name = "btnRelPar"
        Me.btnRelPar.Size = New System.Drawing.Size(100, 50)
        Me.btnRelPar.TabIndex = 3
        Me.btnRelPar.Text = "Relazione"
        Me.btnRelPar.UseVisualStyleBackColor = False
        '
        'btnVerU
        '
        Me.btnVerU.BackColor = System.Drawing.Color.White
        Me.btnVerU.Enabled = False
        Me.btnVerU.Location = New System.Drawing.Point(4, 59)
        Me.btnVerU.Name = "btnVerU"
        Me.btnVerU.Size = New System.Drawing.Size(100, 50)
        Me.btnVerU.TabIndex = 2
        Me.btnVerU.Text = "Verifica trasmittanza"
        Me.btnVerU.UseVisualStyleBackColor = False
        '
        'btnVapInterst
        '
        Me.btnVapInterst.BackColor = System.Drawing.Color.White
        Me.btnVapInterst.Enabled = False
        Me.btnVapInterst.Location = New System.Drawing.Point(4, 171)
        Me.btnVapInterst.Name = "btnVapInterst"
        Me.btnVapInterst.Size = New System.Drawing.Size(100, 50)
        Me.btnVapInterst.TabIndex = 1
        Me.btnVapInterst.Text = "Verifica termoigrometrica interstiziale"
        Me.btnVapInterst.UseVisualStyleBackColor = False
        '
        'btnVapSup
        '
        Me.btnVapSup.BackColor = System.Drawing.Color.White
        Me.btnVapSup.Enabled = False
        Me.btnVapSup.Location = New System.Drawing.Point(3, 115)
        Me.btnVapSup.Name = "btnVapSup"
        Me.btnVapSup.Size = New System.Drawing.Size(100, 50)
        Me.btnVapSup.TabIndex = 0
        Me.btnVapSup.Text = "Verifica termoigrometrica superficiale"
        Me.btnVapSup.UseVisualStyleBackColor = False
        '
        'pnlTrasp
        '
        Me.pnlTrasp.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.pnlTrasp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTrasp.Controls.Add(Me.btnRel)
        Me.pnlTrasp.Controls.Add(Me.btnRisFin)
        Me.pnlTrasp.Controls.Add(Me.btnPann)
        Me.pnlTrasp.Controls.Add(Me.btnGiunti)
        Me.pnlTrasp.Controls.Add(Me.btnTrasp)
        Me.pnlTrasp.Controls.Add(Me.btnTelaio)
        Me.pnlTrasp.Controls.Add(Me.btnGeom)
        Me.pnlTrasp.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTrasp.Location = New System.Drawing.Point(110, 24)
        Me.pnlTrasp.Name = "pnlTrasp"
        Me.pnlTrasp.Size = New System.Drawing.Size(110, 666)
        Me.pnlTrasp.TabIndex = 29
        Me.pnlTrasp.Visible = False
        '
        'btnRel
        '
        Me.btnRel.BackColor = System.Drawing.Color.White
        Me.btnRel.Location = New System.Drawing.Point(3, 339)
        Me.btnRel.Name = "btnRel"
        Me.btnRel.Size = New System.Drawing.Size(100, 50)
        Me.btnRel.TabIndex = 13
        Me.btnRel.Text = "Relazione"
        Me.btnRel.UseVisualStyleBackColor = False
        '
        'btnRisFin
        '
        Me.btnRisFin.BackColor = System.Drawing.Color.White
        Me.btnRisFin.Enabled = False
        Me.btnRisFin.Location = New System.Drawing.Point(3, 283)
        Me.btnRisFin.Name = "btnRisFin"
        Me.btnRisFin.Size = New System.Drawing.Size(100, 50)
        Me.btnRisFin.TabIndex = 10
        Me.btnRisFin.Text = "Risultati e verifiche"
        Me.btnRisFin.UseVisualStyleBackColor = False
        '
        'btnPann
        '
        Me.btnPann.BackColor = System.Drawing.Color.White
        Me.btnPann.Enabled = False
        Me.btnPann.Location = New System.Drawing.Point(4, 171)
        Me.btnPann.Name = "btnPann"
        Me.btnPann.Size = New System.Drawing.Size(100, 50)
        Me.btnPann.TabIndex = 8
        Me.btnPann.Text = "Pannello opaco"
        Me.btnPann.UseVisualStyleBackColor = False
        '
        'btnGiunti
        '
        Me.btnGiunti.BackColor = System.Drawing.Color.White
        Me.btnGiunti.Enabled = False
        Me.btnGiunti.Location = New System.Drawing.Point(3, 227)
        Me.btnGiunti.Name = "btnGiunti"
        Me.btnGiunti.Size = New System.Drawing.Size(100, 50)
        Me.btnGiunti.TabIndex = 7
        Me.btnGiunti.Text = "Giunzioni"
        Me.btnGiunti.UseVisualStyleBackColor = False
        '
        'btnTrasp
        '
        Me.btnTrasp.BackColor = System.Drawing.Color.White
        Me.btnTrasp.Enabled = False
        Me.btnTrasp.Location = New System.Drawing.Point(4, 115)
        Me.btnTrasp.Name = "btnTrasp"
        Me.btnTrasp.Size = New System.Drawing.Size(100, 50)
        Me.btnTrasp.TabIndex = 6
        Me.btnTrasp.Text = "Superficie vetrata"
        Me.btnTrasp.UseVisualStyleBackColor = False
        '
        'btnTelaio
        '
        Me.btnTelaio.BackColor = System.Drawing.Color.White
        Me.btnTelaio.Enabled = False
        Me.btnTelaio.Location = New System.Drawing.Point(4, 59)
        Me.btnTelaio.Name = "btnTelaio"
        Me.btnTelaio.Size = New System.Drawing.Size(100, 50)
        Me.btnTelaio.TabIndex = 5
        Me.btnTelaio.Text = "Telaio"
        Me.btnTelaio.UseVisualStyleBackColor = False
        '
        'btnGeom
        '
        Me.btnGeom.BackColor = System.Drawing.Color.White
        Me.btnGeom.Location = New System.Drawing.Point(3, 3)
        Me.btnGeom.Name = "btnGeom"
        Me.btnGeom.Size = New System.Drawing.Size(100, 50)
        Me.btnGeom.TabIndex = 4
        Me.btnGeom.Text = "Dati geometrici"
        Me.btnGeom.UseVisualStyleBackColor = False
        '
        'frmMainDalvovex
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Immagine1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1280, 746)
        Me.Controls.Add(Me.pnlTrasp)
        Me.Controls.Add(Me.pnlOpa)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmMainDalvovex"
        Me.Text = "Dalvovex Hygrotherm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOpa.ResumeLayout(False)
        Me.pnlTrasp.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuidaMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemClima As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlOpa As System.Windows.Forms.Panel
    Friend WithEvents mnuOpa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrasp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemNuovoOpa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemApriOpa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemSalvaOpa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemNuovoTrasp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemApriTrasp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItemSalvaTrasp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnVapSup As System.Windows.Forms.Button
    Friend WithEvents pnlTrasp As System.Windows.Forms.Panel
    Friend WithEvents btnRelPar As System.Windows.Forms.Button
    Friend WithEvents btnVerU As System.Windows.Forms.Button
    Friend WithEvents btnVapInterst As System.Windows.Forms.Button
    Friend WithEvents btnRisFin As System.Windows.Forms.Button
    Friend WithEvents btnPann As System.Windows.Forms.Button
    Friend WithEvents btnGiunti As System.Windows.Forms.Button
    Friend WithEvents btnTrasp As System.Windows.Forms.Button
    Friend WithEvents btnTelaio As System.Windows.Forms.Button
    Friend WithEvents btnGeom As System.Windows.Forms.Button
    Friend WithEvents btnStruttOpa As System.Windows.Forms.Button
    Friend WithEvents btnRel As System.Windows.Forms.Button
    Friend WithEvents btnDina As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSttTitolo As System.Windows.Forms.Label
    Friend WithEvents lblTep As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

End Class
