<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeom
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGeom))
        Me.imlFin = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFin = New System.Windows.Forms.PictureBox
        Me.pnlL = New System.Windows.Forms.Panel
        Me.pnlHg2 = New System.Windows.Forms.Panel
        Me.txtHg2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtHg1 = New System.Windows.Forms.TextBox
        Me.lblHg = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtLg = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtHw = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLw = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtAw = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.pnlAg = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtLunghG = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtAg = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.pnlAp = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtLunghP = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtAp = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblAf = New System.Windows.Forms.Label
        CType(Me.imgFin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlL.SuspendLayout()
        Me.pnlHg2.SuspendLayout()
        Me.pnlAg.SuspendLayout()
        Me.pnlAp.SuspendLayout()
        Me.SuspendLayout()
        '
        'imlFin
        '
        Me.imlFin.ImageStream = CType(resources.GetObject("imlFin.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlFin.TransparentColor = System.Drawing.Color.Transparent
        Me.imlFin.Images.SetKeyName(0, "portaFin1.gif")
        Me.imlFin.Images.SetKeyName(1, "portaFin2.gif")
        Me.imlFin.Images.SetKeyName(2, "portaFin3.gif")
        Me.imlFin.Images.SetKeyName(3, "portaFin4.gif")
        Me.imlFin.Images.SetKeyName(4, "portaFin1a.gif")
        Me.imlFin.Images.SetKeyName(5, "portaFin2a.gif")
        Me.imlFin.Images.SetKeyName(6, "portaFin3a.gif")
        Me.imlFin.Images.SetKeyName(7, "portaFin4a.gif")
        '
        'imgFin
        '
        Me.imgFin.Location = New System.Drawing.Point(32, 44)
        Me.imgFin.Name = "imgFin"
        Me.imgFin.Size = New System.Drawing.Size(200, 200)
        Me.imgFin.TabIndex = 0
        Me.imgFin.TabStop = False
        '
        'pnlL
        '
        Me.pnlL.Controls.Add(Me.pnlHg2)
        Me.pnlL.Controls.Add(Me.Label7)
        Me.pnlL.Controls.Add(Me.txtHg1)
        Me.pnlL.Controls.Add(Me.lblHg)
        Me.pnlL.Controls.Add(Me.Label5)
        Me.pnlL.Controls.Add(Me.txtLg)
        Me.pnlL.Controls.Add(Me.Label6)
        Me.pnlL.Controls.Add(Me.Label3)
        Me.pnlL.Controls.Add(Me.txtHw)
        Me.pnlL.Controls.Add(Me.Label4)
        Me.pnlL.Controls.Add(Me.Label2)
        Me.pnlL.Controls.Add(Me.txtLw)
        Me.pnlL.Controls.Add(Me.Label1)
        Me.pnlL.Location = New System.Drawing.Point(274, 42)
        Me.pnlL.Name = "pnlL"
        Me.pnlL.Size = New System.Drawing.Size(165, 202)
        Me.pnlL.TabIndex = 1
        '
        'pnlHg2
        '
        Me.pnlHg2.Controls.Add(Me.txtHg2)
        Me.pnlHg2.Controls.Add(Me.Label9)
        Me.pnlHg2.Controls.Add(Me.Label10)
        Me.pnlHg2.Location = New System.Drawing.Point(9, 134)
        Me.pnlHg2.Name = "pnlHg2"
        Me.pnlHg2.Size = New System.Drawing.Size(120, 30)
        Me.pnlHg2.TabIndex = 15
        '
        'txtHg2
        '
        Me.txtHg2.Location = New System.Drawing.Point(33, 3)
        Me.txtHg2.Name = "txtHg2"
        Me.txtHg2.Size = New System.Drawing.Size(50, 20)
        Me.txtHg2.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(89, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "m"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Hg2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(98, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "m"
        '
        'txtHg1
        '
        Me.txtHg1.Location = New System.Drawing.Point(42, 108)
        Me.txtHg1.Name = "txtHg1"
        Me.txtHg1.Size = New System.Drawing.Size(50, 20)
        Me.txtHg1.TabIndex = 10
        '
        'lblHg
        '
        Me.lblHg.AutoSize = True
        Me.lblHg.Location = New System.Drawing.Point(15, 111)
        Me.lblHg.Name = "lblHg"
        Me.lblHg.Size = New System.Drawing.Size(21, 13)
        Me.lblHg.TabIndex = 9
        Me.lblHg.Text = "Hg"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(98, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "m"
        '
        'txtLg
        '
        Me.txtLg.Location = New System.Drawing.Point(42, 79)
        Me.txtLg.Name = "txtLg"
        Me.txtLg.Size = New System.Drawing.Size(50, 20)
        Me.txtLg.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Lg"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(98, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "m"
        '
        'txtHw
        '
        Me.txtHw.Location = New System.Drawing.Point(42, 50)
        Me.txtHw.Name = "txtHw"
        Me.txtHw.Size = New System.Drawing.Size(50, 20)
        Me.txtHw.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Hw"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(98, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "m"
        '
        'txtLw
        '
        Me.txtLw.Location = New System.Drawing.Point(42, 21)
        Me.txtLw.Name = "txtLw"
        Me.txtLw.Size = New System.Drawing.Size(50, 20)
        Me.txtLw.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lw"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(730, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "m²"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(647, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Af"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(602, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "m²"
        '
        'txtAw
        '
        Me.txtAw.Location = New System.Drawing.Point(546, 63)
        Me.txtAw.Name = "txtAw"
        Me.txtAw.Size = New System.Drawing.Size(50, 20)
        Me.txtAw.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(519, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Aw"
        '
        'pnlAg
        '
        Me.pnlAg.Controls.Add(Me.Label21)
        Me.pnlAg.Controls.Add(Me.txtLunghG)
        Me.pnlAg.Controls.Add(Me.Label22)
        Me.pnlAg.Controls.Add(Me.Label23)
        Me.pnlAg.Controls.Add(Me.txtAg)
        Me.pnlAg.Controls.Add(Me.Label24)
        Me.pnlAg.Location = New System.Drawing.Point(508, 89)
        Me.pnlAg.Name = "pnlAg"
        Me.pnlAg.Size = New System.Drawing.Size(121, 68)
        Me.pnlAg.TabIndex = 12
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(94, 35)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "m"
        '
        'txtLunghG
        '
        Me.txtLunghG.Location = New System.Drawing.Point(38, 32)
        Me.txtLunghG.Name = "txtLunghG"
        Me.txtLunghG.Size = New System.Drawing.Size(50, 20)
        Me.txtLunghG.TabIndex = 4
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(11, 35)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 13)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "lg"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(94, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "m²"
        '
        'txtAg
        '
        Me.txtAg.Location = New System.Drawing.Point(38, 3)
        Me.txtAg.Name = "txtAg"
        Me.txtAg.Size = New System.Drawing.Size(50, 20)
        Me.txtAg.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(11, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Ag"
        '
        'pnlAp
        '
        Me.pnlAp.Controls.Add(Me.Label15)
        Me.pnlAp.Controls.Add(Me.txtLunghP)
        Me.pnlAp.Controls.Add(Me.Label16)
        Me.pnlAp.Controls.Add(Me.Label17)
        Me.pnlAp.Controls.Add(Me.txtAp)
        Me.pnlAp.Controls.Add(Me.Label18)
        Me.pnlAp.Location = New System.Drawing.Point(638, 89)
        Me.pnlAp.Name = "pnlAp"
        Me.pnlAp.Size = New System.Drawing.Size(138, 68)
        Me.pnlAp.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(94, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "m"
        '
        'txtLunghP
        '
        Me.txtLunghP.Location = New System.Drawing.Point(37, 32)
        Me.txtLunghP.Name = "txtLunghP"
        Me.txtLunghP.Size = New System.Drawing.Size(50, 20)
        Me.txtLunghP.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "lp"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(94, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "m²"
        '
        'txtAp
        '
        Me.txtAp.Location = New System.Drawing.Point(38, 3)
        Me.txtAp.Name = "txtAp"
        Me.txtAp.Size = New System.Drawing.Size(50, 20)
        Me.txtAp.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Ap"
        '
        'lblAf
        '
        Me.lblAf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAf.Location = New System.Drawing.Point(675, 63)
        Me.lblAf.Name = "lblAf"
        Me.lblAf.Size = New System.Drawing.Size(50, 20)
        Me.lblAf.TabIndex = 14
        '
        'frmGeom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1280, 1002)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAf)
        Me.Controls.Add(Me.pnlAp)
        Me.Controls.Add(Me.pnlAg)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtAw)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.pnlL)
        Me.Controls.Add(Me.imgFin)
        Me.Name = "frmGeom"
        Me.Text = "Dati geometrici"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.imgFin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlL.ResumeLayout(False)
        Me.pnlL.PerformLayout()
        Me.pnlHg2.ResumeLayout(False)
        Me.pnlHg2.PerformLayout()
        Me.pnlAg.ResumeLayout(False)
        Me.pnlAg.PerformLayout()
        Me.pnlAp.ResumeLayout(False)
        Me.pnlAp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imlFin As System.Windows.Forms.ImageList
    Friend WithEvents imgFin As System.Windows.Forms.PictureBox
    Friend WithEvents pnlL As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlHg2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtHg2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtHg1 As System.Windows.Forms.TextBox
    Friend WithEvents lblHg As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLg As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtHw As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLw As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtAw As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlAg As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtLunghG As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtAg As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents pnlAp As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtLunghP As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtAp As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblAf As System.Windows.Forms.Label
End Class
