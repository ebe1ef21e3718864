<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.lblVers = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblData = New System.Windows.Forms.Label
        Me.btnAcc = New System.Windows.Forms.Button
        Me.btnNacc = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSttTitolo = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblEdu = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVers
        '
        Me.lblVers.AutoSize = True
        Me.lblVers.BackColor = System.Drawing.Color.Transparent
        Me.lblVers.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVers.ForeColor = System.Drawing.Color.White
        Me.lblVers.Location = New System.Drawing.Point(560, 186)
        Me.lblVers.Name = "lblVers"
        Me.lblVers.Size = New System.Drawing.Size(87, 25)
        Me.lblVers.TabIndex = 2
        Me.lblVers.Text = "Versione"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(560, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 20)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Ultimo aggiornamento"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.White
        Me.lblData.Location = New System.Drawing.Point(695, 208)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(73, 20)
        Me.lblData.TabIndex = 31
        Me.lblData.Text = "06/11/2009"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAcc
        '
        Me.btnAcc.BackColor = System.Drawing.Color.White
        Me.btnAcc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAcc.ForeColor = System.Drawing.Color.Black
        Me.btnAcc.Location = New System.Drawing.Point(173, 62)
        Me.btnAcc.Name = "btnAcc"
        Me.btnAcc.Size = New System.Drawing.Size(80, 40)
        Me.btnAcc.TabIndex = 1
        Me.btnAcc.Text = "Accetto"
        Me.btnAcc.UseVisualStyleBackColor = False
        '
        'btnNacc
        '
        Me.btnNacc.BackColor = System.Drawing.Color.White
        Me.btnNacc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNacc.ForeColor = System.Drawing.Color.Black
        Me.btnNacc.Location = New System.Drawing.Point(77, 62)
        Me.btnNacc.Name = "btnNacc"
        Me.btnNacc.Size = New System.Drawing.Size(80, 40)
        Me.btnNacc.TabIndex = 2
        Me.btnNacc.Text = "Non accetto"
        Me.btnNacc.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(245, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(542, 75)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Dalvovex  Hygrotherm"
        '
        'lblSttTitolo
        '
        Me.lblSttTitolo.AutoSize = True
        Me.lblSttTitolo.BackColor = System.Drawing.Color.Transparent
        Me.lblSttTitolo.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSttTitolo.ForeColor = System.Drawing.Color.White
        Me.lblSttTitolo.Location = New System.Drawing.Point(253, 150)
        Me.lblSttTitolo.Name = "lblSttTitolo"
        Me.lblSttTitolo.Size = New System.Drawing.Size(519, 25)
        Me.lblSttTitolo.TabIndex = 33
        Me.lblSttTitolo.Text = "Prestazioni energetiche delle strutture opache e trasparenti"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(117, 608)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(564, 40)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Produttore Esempio, I-00000 Città (XX), Via Esempio 1" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tel. 0000-0000-000000 - Fax 0000-0000-000001 -  e-mail: info@produttore.example -  www.produttore.example" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(15, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(301, 30)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "L'uso del presente software e dei relativi risultati sono" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di esclusiva competenza e resposabil" & _
            "ità dell'utente"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btnAcc)
        Me.Panel1.Controls.Add(Me.btnNacc)
        Me.Panel1.Location = New System.Drawing.Point(412, 431)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(335, 126)
        Me.Panel1.TabIndex = 36
        '
        'lblEdu
        '
        Me.lblEdu.AutoSize = True
        Me.lblEdu.BackColor = System.Drawing.Color.Transparent
        Me.lblEdu.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdu.ForeColor = System.Drawing.Color.Red
        Me.lblEdu.Location = New System.Drawing.Point(14, 24)
        Me.lblEdu.Name = "lblEdu"
        Me.lblEdu.Size = New System.Drawing.Size(667, 31)
        Me.lblEdu.TabIndex = 38
        Me.lblEdu.Text = "Versione test. Vietata la distribuzione e la vendita." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblEdu.Visible = False
        '
        'frmSplash
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.Immagine1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(799, 657)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblEdu)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblSttTitolo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblVers)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVers As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents btnAcc As System.Windows.Forms.Button
    Friend WithEvents btnNacc As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSttTitolo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblEdu As System.Windows.Forms.Label

End Class
