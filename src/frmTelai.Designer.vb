<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTelai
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtMatMet = New System.Windows.Forms.RadioButton()
        Me.rbtMatLeg = New System.Windows.Forms.RadioButton()
        Me.rbtMatPla = New System.Windows.Forms.RadioButton()
        Me.grpPlast = New System.Windows.Forms.GroupBox()
        Me.rbtPla3 = New System.Windows.Forms.RadioButton()
        Me.rbtPla2 = New System.Windows.Forms.RadioButton()
        Me.rbtPla1 = New System.Windows.Forms.RadioButton()
        Me.grpLegno = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDlegno = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rbtLegnoTen = New System.Windows.Forms.RadioButton()
        Me.rbtLegnoDuro = New System.Windows.Forms.RadioButton()
        Me.grpMet = New System.Windows.Forms.GroupBox()
        Me.pnlSpessMet = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDmet = New System.Windows.Forms.TextBox()
        Me.grpGeom = New System.Windows.Forms.GroupBox()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtAfdi = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAfi = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtAfde = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAfe = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rbtMetCon = New System.Windows.Forms.RadioButton()
        Me.rbtMetSenza = New System.Windows.Forms.RadioButton()
        Me.txtUf = New System.Windows.Forms.TextBox()
        Me.errArea = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.grpPlast.SuspendLayout()
        Me.grpLegno.SuspendLayout()
        Me.grpMet.SuspendLayout()
        Me.pnlSpessMet.SuspendLayout()
        Me.grpGeom.SuspendLayout()
        CType(Me.errArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Area del telaio"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(187, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "m²"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(212, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Trasmittanza del telaio"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(395, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "W/m²K"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtMatMet)
        Me.GroupBox1.Controls.Add(Me.rbtMatLeg)
        Me.GroupBox1.Controls.Add(Me.rbtMatPla)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(116, 93)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Materiale"
        '
        'rbtMatMet
        '
        Me.rbtMatMet.AutoSize = True
        Me.rbtMatMet.Location = New System.Drawing.Point(26, 65)
        Me.rbtMatMet.Name = "rbtMatMet"
        Me.rbtMatMet.Size = New System.Drawing.Size(59, 17)
        Me.rbtMatMet.TabIndex = 3
        Me.rbtMatMet.TabStop = True
        Me.rbtMatMet.Tag = "3"
        Me.rbtMatMet.Text = "Metallo"
        Me.rbtMatMet.UseVisualStyleBackColor = True
        '
        'rbtMatLeg
        '
        Me.rbtMatLeg.AutoSize = True
        Me.rbtMatLeg.Location = New System.Drawing.Point(26, 42)
        Me.rbtMatLeg.Name = "rbtMatLeg"
        Me.rbtMatLeg.Size = New System.Drawing.Size(55, 17)
        Me.rbtMatLeg.TabIndex = 2
        Me.rbtMatLeg.TabStop = True
        Me.rbtMatLeg.Tag = "2"
        Me.rbtMatLeg.Text = "Legno"
        Me.rbtMatLeg.UseVisualStyleBackColor = True
        '
        'rbtMatPla
        '
        Me.rbtMatPla.AutoSize = True
        Me.rbtMatPla.Location = New System.Drawing.Point(26, 19)
        Me.rbtMatPla.Name = "rbtMatPla"
        Me.rbtMatPla.Size = New System.Drawing.Size(62, 17)
        Me.rbtMatPla.TabIndex = 1
        Me.rbtMatPla.TabStop = True
        Me.rbtMatPla.Tag = "1"
        Me.rbtMatPla.Text = "Plastica"
        Me.rbtMatPla.UseVisualStyleBackColor = True
        '
        'grpPlast
        '
        Me.grpPlast.Controls.Add(Me.rbtPla3)
        Me.grpPlast.Controls.Add(Me.rbtPla2)
        Me.grpPlast.Controls.Add(Me.rbtPla1)
        Me.grpPlast.Location = New System.Drawing.Point(14, 116)
        Me.grpPlast.Name = "grpPlast"
        Me.grpPlast.Size = New System.Drawing.Size(422, 250)
        Me.grpPlast.TabIndex = 7
        Me.grpPlast.TabStop = False
        Me.grpPlast.Text = "Plastica"
        Me.grpPlast.Visible = False
        '
        'rbtPla3
        '
        Me.rbtPla3.AutoSize = True
        Me.rbtPla3.Location = New System.Drawing.Point(24, 65)
        Me.rbtPla3.Name = "rbtPla3"
        Me.rbtPla3.Size = New System.Drawing.Size(120, 17)
        Me.rbtPla3.TabIndex = 2
        Me.rbtPla3.TabStop = True
        Me.rbtPla3.Tag = "3"
        Me.rbtPla3.Text = "PVC con tre camere"
        Me.rbtPla3.UseVisualStyleBackColor = True
        '
        'rbtPla2
        '
        Me.rbtPla2.AutoSize = True
        Me.rbtPla2.Location = New System.Drawing.Point(24, 42)
        Me.rbtPla2.Name = "rbtPla2"
        Me.rbtPla2.Size = New System.Drawing.Size(126, 17)
        Me.rbtPla2.TabIndex = 1
        Me.rbtPla2.TabStop = True
        Me.rbtPla2.Tag = "2"
        Me.rbtPla2.Text = "PVC con due camere"
        Me.rbtPla2.UseVisualStyleBackColor = True
        '
        'rbtPla1
        '
        Me.rbtPla1.AutoSize = True
        Me.rbtPla1.Location = New System.Drawing.Point(24, 19)
        Me.rbtPla1.Name = "rbtPla1"
        Me.rbtPla1.Size = New System.Drawing.Size(78, 17)
        Me.rbtPla1.TabIndex = 0
        Me.rbtPla1.TabStop = True
        Me.rbtPla1.Tag = "1"
        Me.rbtPla1.Text = "Poliuretano"
        Me.rbtPla1.UseVisualStyleBackColor = True
        '
        'grpLegno
        '
        Me.grpLegno.Controls.Add(Me.Label6)
        Me.grpLegno.Controls.Add(Me.txtDlegno)
        Me.grpLegno.Controls.Add(Me.Label5)
        Me.grpLegno.Controls.Add(Me.rbtLegnoTen)
        Me.grpLegno.Controls.Add(Me.rbtLegnoDuro)
        Me.grpLegno.Location = New System.Drawing.Point(12, 116)
        Me.grpLegno.Name = "grpLegno"
        Me.grpLegno.Size = New System.Drawing.Size(423, 250)
        Me.grpLegno.TabIndex = 8
        Me.grpLegno.TabStop = False
        Me.grpLegno.Text = "Legno"
        Me.grpLegno.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(198, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "mm"
        '
        'txtDlegno
        '
        Me.txtDlegno.Location = New System.Drawing.Point(134, 97)
        Me.txtDlegno.Name = "txtDlegno"
        Me.txtDlegno.Size = New System.Drawing.Size(58, 20)
        Me.txtDlegno.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Spessore del telaio d"
        '
        'rbtLegnoTen
        '
        Me.rbtLegnoTen.AutoSize = True
        Me.rbtLegnoTen.Location = New System.Drawing.Point(26, 59)
        Me.rbtLegnoTen.Name = "rbtLegnoTen"
        Me.rbtLegnoTen.Size = New System.Drawing.Size(183, 17)
        Me.rbtLegnoTen.TabIndex = 1
        Me.rbtLegnoTen.TabStop = True
        Me.rbtLegnoTen.Tag = "5"
        Me.rbtLegnoTen.Text = "Legno tenero (densità 500 kg/m³)"
        Me.rbtLegnoTen.UseVisualStyleBackColor = True
        '
        'rbtLegnoDuro
        '
        Me.rbtLegnoDuro.AutoSize = True
        Me.rbtLegnoDuro.Location = New System.Drawing.Point(26, 25)
        Me.rbtLegnoDuro.Name = "rbtLegnoDuro"
        Me.rbtLegnoDuro.Size = New System.Drawing.Size(174, 17)
        Me.rbtLegnoDuro.TabIndex = 0
        Me.rbtLegnoDuro.TabStop = True
        Me.rbtLegnoDuro.Tag = "4"
        Me.rbtLegnoDuro.Text = "Legno duro (densità 700 kg/m³)"
        Me.rbtLegnoDuro.UseVisualStyleBackColor = True
        '
        'grpMet
        '
        Me.grpMet.Controls.Add(Me.pnlSpessMet)
        Me.grpMet.Controls.Add(Me.grpGeom)
        Me.grpMet.Controls.Add(Me.rbtMetCon)
        Me.grpMet.Controls.Add(Me.rbtMetSenza)
        Me.grpMet.Location = New System.Drawing.Point(11, 116)
        Me.grpMet.Name = "grpMet"
        Me.grpMet.Size = New System.Drawing.Size(424, 250)
        Me.grpMet.TabIndex = 9
        Me.grpMet.TabStop = False
        Me.grpMet.Text = "Metallo"
        Me.grpMet.Visible = False
        '
        'pnlSpessMet
        '
        Me.pnlSpessMet.Controls.Add(Me.Label16)
        Me.pnlSpessMet.Controls.Add(Me.Label15)
        Me.pnlSpessMet.Controls.Add(Me.txtDmet)
        Me.pnlSpessMet.Location = New System.Drawing.Point(15, 111)
        Me.pnlSpessMet.Name = "pnlSpessMet"
        Me.pnlSpessMet.Size = New System.Drawing.Size(170, 82)
        Me.pnlSpessMet.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(111, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "mm"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 26)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Distanza minima " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fra le sezioni di metallo"
        '
        'txtDmet
        '
        Me.txtDmet.Location = New System.Drawing.Point(55, 47)
        Me.txtDmet.Name = "txtDmet"
        Me.txtDmet.Size = New System.Drawing.Size(50, 20)
        Me.txtDmet.TabIndex = 1
        '
        'grpGeom
        '
        Me.grpGeom.Controls.Add(Me.lblArea)
        Me.grpGeom.Controls.Add(Me.Label13)
        Me.grpGeom.Controls.Add(Me.txtAfdi)
        Me.grpGeom.Controls.Add(Me.Label14)
        Me.grpGeom.Controls.Add(Me.Label11)
        Me.grpGeom.Controls.Add(Me.Label1)
        Me.grpGeom.Controls.Add(Me.txtAfi)
        Me.grpGeom.Controls.Add(Me.Label2)
        Me.grpGeom.Controls.Add(Me.Label12)
        Me.grpGeom.Controls.Add(Me.Label9)
        Me.grpGeom.Controls.Add(Me.txtAfde)
        Me.grpGeom.Controls.Add(Me.Label10)
        Me.grpGeom.Controls.Add(Me.Label8)
        Me.grpGeom.Controls.Add(Me.txtAfe)
        Me.grpGeom.Controls.Add(Me.Label7)
        Me.grpGeom.Location = New System.Drawing.Point(191, 19)
        Me.grpGeom.Name = "grpGeom"
        Me.grpGeom.Size = New System.Drawing.Size(220, 174)
        Me.grpGeom.TabIndex = 2
        Me.grpGeom.TabStop = False
        Me.grpGeom.Text = "Geomeria telaio"
        '
        'lblArea
        '
        Me.lblArea.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArea.Location = New System.Drawing.Point(131, 31)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(50, 20)
        Me.lblArea.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(186, 142)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "m²"
        '
        'txtAfdi
        '
        Me.txtAfdi.Location = New System.Drawing.Point(131, 139)
        Me.txtAfdi.Name = "txtAfdi"
        Me.txtAfdi.Size = New System.Drawing.Size(50, 20)
        Me.txtAfdi.TabIndex = 10
        Me.txtAfdi.Tag = "4"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(115, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Area sviluppata interna"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(186, 115)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "m²"
        '
        'txtAfi
        '
        Me.txtAfi.Location = New System.Drawing.Point(131, 112)
        Me.txtAfi.Name = "txtAfi"
        Me.txtAfi.Size = New System.Drawing.Size(50, 20)
        Me.txtAfi.TabIndex = 7
        Me.txtAfi.Tag = "3"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 115)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Area proiettata interna"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(186, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "m²"
        '
        'txtAfde
        '
        Me.txtAfde.Location = New System.Drawing.Point(131, 85)
        Me.txtAfde.Name = "txtAfde"
        Me.txtAfde.Size = New System.Drawing.Size(50, 20)
        Me.txtAfde.TabIndex = 4
        Me.txtAfde.Tag = "2"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Area sviluppata esterna"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(186, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "m²"
        '
        'txtAfe
        '
        Me.txtAfe.Location = New System.Drawing.Point(131, 58)
        Me.txtAfe.Name = "txtAfe"
        Me.txtAfe.Size = New System.Drawing.Size(50, 20)
        Me.txtAfe.TabIndex = 1
        Me.txtAfe.Tag = "1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Area proiettata esterna"
        '
        'rbtMetCon
        '
        Me.rbtMetCon.AutoSize = True
        Me.rbtMetCon.Location = New System.Drawing.Point(18, 61)
        Me.rbtMetCon.Name = "rbtMetCon"
        Me.rbtMetCon.Size = New System.Drawing.Size(145, 17)
        Me.rbtMetCon.TabIndex = 1
        Me.rbtMetCon.TabStop = True
        Me.rbtMetCon.Tag = "7"
        Me.rbtMetCon.Text = "Metallo con taglio termico"
        Me.rbtMetCon.UseVisualStyleBackColor = True
        '
        'rbtMetSenza
        '
        Me.rbtMetSenza.AutoSize = True
        Me.rbtMetSenza.Location = New System.Drawing.Point(18, 34)
        Me.rbtMetSenza.Name = "rbtMetSenza"
        Me.rbtMetSenza.Size = New System.Drawing.Size(155, 17)
        Me.rbtMetSenza.TabIndex = 0
        Me.rbtMetSenza.TabStop = True
        Me.rbtMetSenza.Tag = "6"
        Me.rbtMetSenza.Text = "Metallo senza taglio termico"
        Me.rbtMetSenza.UseVisualStyleBackColor = True
        '
        'txtUf
        '
        Me.txtUf.Location = New System.Drawing.Point(333, 15)
        Me.txtUf.Name = "txtUf"
        Me.txtUf.Size = New System.Drawing.Size(50, 20)
        Me.txtUf.TabIndex = 0
        '
        'errArea
        '
        Me.errArea.ContainerControl = Me
        '
        'frmTelai
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1284, 1002)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtUf)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.grpMet)
        Me.Controls.Add(Me.grpLegno)
        Me.Controls.Add(Me.grpPlast)
        Me.Name = "frmTelai"
        Me.Text = "frmTelaio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpPlast.ResumeLayout(False)
        Me.grpPlast.PerformLayout()
        Me.grpLegno.ResumeLayout(False)
        Me.grpLegno.PerformLayout()
        Me.grpMet.ResumeLayout(False)
        Me.grpMet.PerformLayout()
        Me.pnlSpessMet.ResumeLayout(False)
        Me.pnlSpessMet.PerformLayout()
        Me.grpGeom.ResumeLayout(False)
        Me.grpGeom.PerformLayout()
        CType(Me.errArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtMatMet As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMatLeg As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMatPla As System.Windows.Forms.RadioButton
    Friend WithEvents grpPlast As System.Windows.Forms.GroupBox
    Friend WithEvents rbtPla3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPla2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPla1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpLegno As System.Windows.Forms.GroupBox
    Friend WithEvents rbtLegnoTen As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLegnoDuro As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDlegno As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grpMet As System.Windows.Forms.GroupBox
    Friend WithEvents grpGeom As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtAfdi As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAfi As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAfde As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAfe As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rbtMetCon As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMetSenza As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDmet As System.Windows.Forms.TextBox
    Friend WithEvents txtUf As System.Windows.Forms.TextBox
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents pnlSpessMet As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents errArea As System.Windows.Forms.ErrorProvider
End Class
