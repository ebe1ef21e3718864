<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRtfRep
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRtfRep))
        Me.pnlView = New System.Windows.Forms.Panel()
        Me.btnRTF = New System.Windows.Forms.Button()
        Me.btnPDF = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPagTot = New System.Windows.Forms.Label()
        Me.txtPag = New System.Windows.Forms.TextBox()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnZoomMeno = New System.Windows.Forms.Button()
        Me.btnZoomPiu = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picInterf = New System.Windows.Forms.PictureBox()
        Me.pnlView.SuspendLayout()
        CType(Me.picInterf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlView
        '
        Me.pnlView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlView.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlView.Controls.Add(Me.picInterf)
        Me.pnlView.Location = New System.Drawing.Point(0, 0)
        Me.pnlView.Name = "pnlView"
        Me.pnlView.Size = New System.Drawing.Size(734, 549)
        Me.pnlView.TabIndex = 0
        '
        'btnRTF
        '
        Me.btnRTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRTF.Location = New System.Drawing.Point(745, 12)
        Me.btnRTF.Name = "btnRTF"
        Me.btnRTF.Size = New System.Drawing.Size(80, 40)
        Me.btnRTF.TabIndex = 1
        Me.btnRTF.Text = "Esporta RTF"
        Me.btnRTF.UseVisualStyleBackColor = True
        '
        'btnPDF
        '
        Me.btnPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPDF.Location = New System.Drawing.Point(745, 68)
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Size = New System.Drawing.Size(80, 40)
        Me.btnPDF.TabIndex = 2
        Me.btnPDF.Text = "Esporta PDF"
        Me.btnPDF.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(745, 123)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 40)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "Stampa"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 562)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Pagina"
        '
        'lblPagTot
        '
        Me.lblPagTot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPagTot.AutoSize = True
        Me.lblPagTot.Location = New System.Drawing.Point(90, 563)
        Me.lblPagTot.Name = "lblPagTot"
        Me.lblPagTot.Size = New System.Drawing.Size(12, 13)
        Me.lblPagTot.TabIndex = 5
        Me.lblPagTot.Text = "/"
        '
        'txtPag
        '
        Me.txtPag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPag.Location = New System.Drawing.Point(56, 560)
        Me.txtPag.Name = "txtPag"
        Me.txtPag.Size = New System.Drawing.Size(31, 20)
        Me.txtPag.TabIndex = 6
        Me.txtPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnFirst
        '
        Me.btnFirst.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFirst.Image = My.Resources.Resources.Move_First
        Me.btnFirst.Location = New System.Drawing.Point(141, 560)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(20, 20)
        Me.btnFirst.TabIndex = 7
        Me.btnFirst.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBack.Image = My.Resources.Resources.Move_Back
        Me.btnBack.Location = New System.Drawing.Point(167, 560)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(20, 20)
        Me.btnBack.TabIndex = 8
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Image = My.Resources.Resources.Move_Next
        Me.btnNext.Location = New System.Drawing.Point(193, 560)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(20, 20)
        Me.btnNext.TabIndex = 9
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnLast
        '
        Me.btnLast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLast.Image = My.Resources.Resources.Move_Last
        Me.btnLast.Location = New System.Drawing.Point(219, 560)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(20, 20)
        Me.btnLast.TabIndex = 10
        Me.btnLast.UseVisualStyleBackColor = True
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.Location = New System.Drawing.Point(745, 509)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(80, 40)
        Me.btnChiudi.TabIndex = 28
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.UseVisualStyleBackColor = True
        '
        'btnZoomMeno
        '
        Me.btnZoomMeno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnZoomMeno.Image = My.Resources.Resources.Zoom_Meno
        Me.btnZoomMeno.Location = New System.Drawing.Point(383, 560)
        Me.btnZoomMeno.Name = "btnZoomMeno"
        Me.btnZoomMeno.Size = New System.Drawing.Size(25, 25)
        Me.btnZoomMeno.TabIndex = 29
        Me.btnZoomMeno.UseVisualStyleBackColor = True
        '
        'btnZoomPiu
        '
        Me.btnZoomPiu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnZoomPiu.Image = My.Resources.Resources.Zoom_Piu
        Me.btnZoomPiu.Location = New System.Drawing.Point(352, 560)
        Me.btnZoomPiu.Name = "btnZoomPiu"
        Me.btnZoomPiu.Size = New System.Drawing.Size(25, 25)
        Me.btnZoomPiu.TabIndex = 30
        Me.btnZoomPiu.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(306, 562)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Zoom"
        '
        'picInterf
        '
        Me.picInterf.Location = New System.Drawing.Point(67, 244)
        Me.picInterf.Name = "picInterf"
        Me.picInterf.Size = New System.Drawing.Size(600, 60)
        Me.picInterf.TabIndex = 33
        Me.picInterf.TabStop = False
        Me.picInterf.Visible = False
        '
        'frmRtfRep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(837, 586)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnZoomPiu)
        Me.Controls.Add(Me.btnZoomMeno)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnFirst)
        Me.Controls.Add(Me.txtPag)
        Me.Controls.Add(Me.lblPagTot)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnPDF)
        Me.Controls.Add(Me.btnRTF)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.pnlView)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRtfRep"
        Me.Text = "Relazione"
        Me.pnlView.ResumeLayout(False)
        CType(Me.picInterf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlView As System.Windows.Forms.Panel
    Friend WithEvents btnRTF As System.Windows.Forms.Button
    Friend WithEvents btnPDF As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPagTot As System.Windows.Forms.Label
    Friend WithEvents txtPag As System.Windows.Forms.TextBox
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents btnZoomMeno As System.Windows.Forms.Button
    Friend WithEvents btnZoomPiu As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents picInterf As System.Windows.Forms.PictureBox
End Class
