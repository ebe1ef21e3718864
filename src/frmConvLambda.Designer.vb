<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvLambda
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvLambda))
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtLambdaD = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboMat = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtT = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtFt = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnIns = New System.Windows.Forms.Button
        Me.btnAnn = New System.Windows.Forms.Button
        Me.lblLambdaP = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(216, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "W/m K"
        '
        'txtLambdaD
        '
        Me.txtLambdaD.Location = New System.Drawing.Point(160, 36)
        Me.txtLambdaD.Name = "txtLambdaD"
        Me.txtLambdaD.Size = New System.Drawing.Size(50, 20)
        Me.txtLambdaD.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(101, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "dichiarato"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label1.Location = New System.Drawing.Point(90, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "l"
        '
        'cboMat
        '
        Me.cboMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMat.FormattingEnabled = True
        Me.cboMat.Items.AddRange(New Object() {"Lana minerale - feltri e materiale sfuso", "Lana minerale - pannelli", "Lana minerale - pannelli rigidi", "Polistirene espanso - spessore < 20mm", "Polistirene espanso - spessore 20-40mm", "Polistirene espanso - spessore 40-100mm", "Polistirene espanso - spessore >100mm", "Polistirene estruso senza pelle", "Polistirene estruso con pelle", "Polistirene estruso con copertura impermeabile", "Schiuma di poliuretano senza rivestimento", "Schiuma di poliuretano con rivestimento impermeabile", "Schiuma fenolica a cellule chiuse (>90%)", "Schiuma fenolica a cellule aperte", "Vetro cellulare", "Pannelli rigidi di perlite, fibre e leganti", "Pannelli di lana di legno", "Sughero espanso", "Fibra di cellulosa sfusa - densità < 40 kg/m³", "Fibra di cellulosa sfusa - densità > 40 kg/m³", "Calcestruzzo alleggerito", "Calcestruzzo, argilla, malta", "Calcio silicato", "Perlite espansa sfusa", "Argilla espansa sfusa", "Vermiculite sfusa"})
        Me.cboMat.Location = New System.Drawing.Point(49, 116)
        Me.cboMat.Name = "cboMat"
        Me.cboMat.Size = New System.Drawing.Size(275, 21)
        Me.cboMat.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Tipo di materiale"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label3.Location = New System.Drawing.Point(90, 252)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 16)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "l"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(211, 255)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "W/m K"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(101, 255)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "di progetto"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(211, 166)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "°C"
        '
        'txtT
        '
        Me.txtT.Location = New System.Drawing.Point(160, 163)
        Me.txtT.Name = "txtT"
        Me.txtT.Size = New System.Drawing.Size(50, 20)
        Me.txtT.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(91, 166)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Temperatura"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(211, 212)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "1/K"
        '
        'txtFt
        '
        Me.txtFt.Location = New System.Drawing.Point(160, 209)
        Me.txtFt.Name = "txtFt"
        Me.txtFt.Size = New System.Drawing.Size(50, 20)
        Me.txtFt.TabIndex = 31
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(84, 205)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 26)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Coefficiente di" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "conversione"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnIns
        '
        Me.btnIns.Location = New System.Drawing.Point(49, 305)
        Me.btnIns.Name = "btnIns"
        Me.btnIns.Size = New System.Drawing.Size(80, 40)
        Me.btnIns.TabIndex = 33
        Me.btnIns.Text = "Inserisci"
        Me.btnIns.UseVisualStyleBackColor = True
        '
        'btnAnn
        '
        Me.btnAnn.Location = New System.Drawing.Point(244, 305)
        Me.btnAnn.Name = "btnAnn"
        Me.btnAnn.Size = New System.Drawing.Size(80, 40)
        Me.btnAnn.TabIndex = 34
        Me.btnAnn.Text = "Annulla"
        Me.btnAnn.UseVisualStyleBackColor = True
        '
        'lblLambdaP
        '
        Me.lblLambdaP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLambdaP.Location = New System.Drawing.Point(160, 255)
        Me.lblLambdaP.Name = "lblLambdaP"
        Me.lblLambdaP.Size = New System.Drawing.Size(50, 20)
        Me.lblLambdaP.TabIndex = 35
        '
        'frmConvLambda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 379)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblLambdaP)
        Me.Controls.Add(Me.btnAnn)
        Me.Controls.Add(Me.btnIns)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtFt)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtT)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboMat)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtLambdaD)
        Me.Controls.Add(Me.Label11)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConvLambda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lambda di progetto"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLambdaD As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboMat As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtT As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtFt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnIns As System.Windows.Forms.Button
    Friend WithEvents btnAnn As System.Windows.Forms.Button
    Friend WithEvents lblLambdaP As System.Windows.Forms.Label
End Class
