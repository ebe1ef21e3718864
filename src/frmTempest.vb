''' <summary>
''' Shows hourly exterior conditions and computed surface temperatures in a 24-row grid and draws
''' them as a chart. Activating or showing the form runs TE.calcTE, resets the chart scale and
''' repaints. The colour, orientation and irradiance controls write alpha, orient and bIrr into TE,
''' then repaint through scriviTemp, which fills the grid and calls grafico. bLoading blocks those
''' handlers until Load has run.
''' </summary>
Public Class frmTempest

    ''' <summary>
    ''' Stays True until Load, so change events raised while controls get their initial values don't
    ''' reach TE or trigger a redraw.
    ''' </summary>
    Dim bLoading As Boolean = True
    Dim theta_max As Double
    Private Sub frmTempest_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        If Not Me.Visible Then Return

        TE.calcTE()

        ' Only this reset lets the scale shrink; redraws from the other handlers keep theta_max,
        ' which grafico only raises.
        theta_max = 0
        scriviTemp()

    End Sub

    Private Sub frmTempest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        bLoading = False

    End Sub

    Public Sub New()

        TE = New clsTempEst

        InitializeComponent()

        With grdTE
            ' Header cells show hours 1 to 24 while the row index is hour minus one.
            .Rows.Add(24)
            For i As Integer = 1 To 24
                .Rows(i - 1).HeaderCell.Value = i.ToString
            Next
        End With

        colForm(Me)
        Me.MdiParent = frmMainDalvovex

    End Sub

    Private Sub rbtCol_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtColChiaro.CheckedChanged, rbtColMedio.CheckedChanged, rbtColScuro.CheckedChanged
        If bLoading Then Exit Sub
        ' Setting the text raises txtAlpha_TextChanged, which stores the value in TE.alpha and
        ' repaints, so no redraw is needed here.
        txtAlpha.Text = DirectCast(sender, RadioButton).Tag.ToString
    End Sub

    Private Sub txtAlpha_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlpha.TextChanged
        If bLoading Then Exit Sub
        ' Val reads only a point as decimal separator and yields 0 for non-numeric text.
        TE.alpha = Val(VirgPunto(txtAlpha.Text))
        scriviTemp()
    End Sub

    Private Sub txtAlpha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAlpha.KeyPress
        e.KeyChar = Reali(e.KeyChar)
    End Sub

    Private Sub rbtOrient_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtOrientN.CheckedChanged, rbtOrientNE.CheckedChanged, rbtOrientE.CheckedChanged, rbtOrientSE.CheckedChanged, rbtOrientS.CheckedChanged, rbtOrientSO.CheckedChanged, rbtOrientO.CheckedChanged, rbtOrientNO.CheckedChanged, rbtOrientOrizz.CheckedChanged
        If bLoading Then Exit Sub
        ' The Tag goes straight into TE.orient, which is then used as the second index of
        ' clima.irrOra.
        TE.orient = DirectCast(sender, RadioButton).Tag
        scriviTemp()
    End Sub

    Private Sub scriviTemp()

        With grdTE
            For i As Integer = 1 To 24
                .Rows(i - 1).Cells(0).Value = Format(clima.tempOraEst(i), "0.00")
                ' bIrr is 0 while chkIrr is checked, so this column then shows 0.0 for every hour.
                .Rows(i - 1).Cells(1).Value = Format(TE.bIrr * clima.irrOra(i, TE.orient), "0.0")
                .Rows(i - 1).Cells(2).Value = Format(TE(i), "0.00")
                .Rows(i - 1).Cells(3).Value = Format(TE.TsupInt(i), "0.00")
            Next
        End With

        grafico()

    End Sub

    Public Sub grafico()

        Dim bmComp As Bitmap = New Bitmap(picTemp.ClientSize.Width, picTemp.ClientSize.Height)
        Dim g As Graphics = Graphics.FromImage(bmComp)
        Dim bfill As Brush = New SolidBrush(Me.BackColor)
        Dim hpen As Pen = New Pen(Color.Black, 2)
        Dim hPenRed As Pen = New Pen(Color.Red, 2)
        Dim hPenGreen As Pen = New Pen(Color.Green, 2)
        Dim dx As Single = 30 / 4
        Dim dy As Single
        Dim dyCon As Single
        Dim dxGrd As Integer

        Dim fnt As Font
        Dim r As RectangleF


        Dim ay As Single
        Dim asy As Single
        Dim by As Single
        Dim bsy As Single
        Dim cy As Single
        Dim csy As Single
        Dim ax As Single

        Dim yTemp As Single
        Dim ysTemp As Single
        Dim yCon As Single
        Dim ysCon As Single

        dxGrd = 30


        For i As Integer = 1 To 24
            ' Raises theta_max in steps of 10 until it is above every TsupEst value, e.g. a peak
            ' of 37.2 from 0 gives 40, while a peak of exactly 40 gives 50. Only TsupEst sets the
            ' scale, so the other two curves can run past it.
            Do While TE.TsupEst(i) >= theta_max
                theta_max += 10
            Loop
        Next

        ' Reached when every TsupEst is below zero; it avoids dividing by zero below and keeps the
        ' previous image.
        If theta_max = 0 Then
            g.Dispose() : bmComp.Dispose() : bfill.Dispose() : hpen.Dispose() : hPenRed.Dispose() : hPenGreen.Dispose()
            Exit Sub
        End If

        ' Pixels per degree inside the 30-pixel margin, e.g. height 330 and theta_max 40 give 270
        ' / 40 = 6.75.
        dyCon = (picTemp.ClientSize.Height - 2 * dxGrd) / theta_max

        g.FillRectangle(bfill, 0, 0, picTemp.ClientSize.Width, picTemp.ClientSize.Height)
        g.FillRectangle(Brushes.White, dxGrd, dxGrd, picTemp.ClientSize.Width - 2 * dxGrd, picTemp.ClientSize.Height - 2 * dxGrd)

        dy = (picTemp.ClientSize.Height - 2 * dxGrd) / 5
        For i As Integer = 1 To 4
            g.DrawLine(Pens.Blue, dxGrd, dxGrd + i * dy, picTemp.ClientSize.Width - dxGrd, dxGrd + i * dy)
            fnt = New Font("MS Sans Serif", 8.25, FontStyle.Regular)
            ' Labels are positioned upward from the bottom edge, so label i sits on the line at
            ' i*theta_max/5, e.g. 8, 16, 24 and 32 °C for theta_max 40.
            g.DrawString(((i * theta_max / 5) & "°C"), fnt, Brushes.Black, 0, picTemp.ClientSize.Height - dxGrd - dy * i - 4)
            fnt.Dispose()
        Next

        ' Six columns, so the vertical lines fall at 4, 8, 12, 16 and 20 h.
        dx = (picTemp.ClientSize.Width - 2 * dxGrd) / 6
        For i As Integer = 1 To 5
            g.DrawLine(Pens.Blue, dxGrd + i * dx, dxGrd, dxGrd + i * dx, picTemp.ClientSize.Height - dxGrd)
            fnt = New Font("MS Sans Serif", 8.25, FontStyle.Regular)
            g.DrawString(((i * 4) & "h"), fnt, Brushes.Black, dxGrd + i * dx - 10, picTemp.ClientSize.Height - 25)
            fnt.Dispose()
        Next

        g.DrawRectangle(Pens.Black, dxGrd, dxGrd, picTemp.ClientSize.Width - 2 * dxGrd, picTemp.ClientSize.Height - 2 * dxGrd)

        ' From here dx is one hour's width, so hour 0 is at the left edge and hour 24 at the
        ' right.
        dx = (picTemp.ClientSize.Width - 2 * dxGrd) / 24

        ax = dxGrd
        ' Starting y values for hour 0, measured upward from the bottom of the plot.
        asy = picTemp.ClientSize.Height - dxGrd _
                - dyCon * clima.tempOraEst(0)
        bsy = picTemp.ClientSize.Height - dxGrd _
                        - dyCon * TE.TsupEst(0)
        cy = picTemp.ClientSize.Height - dxGrd _
                        - dyCon * TE.TsupInt(0)


        For i As Integer = 1 To 24
            ay = ax + dx
            'iterazione
            dy = dyCon * (clima.tempOraEst(i) - clima.tempOraEst(i - 1))
            ' Subtracting each scaled hourly difference from the previous y gives the same point
            ' as plotting the absolute value. The curves are black for exterior air, red for
            ' TsupEst and green for TsupInt.
            ysCon = asy - dy
            g.DrawLine(hpen, ax, asy, ay, ysCon)

            'superficie 1
            dy = dyCon * (TE.TsupEst(i) - TE.TsupEst(i - 1))
            ysTemp = bsy - dy
            g.DrawLine(hPenRed, ax, bsy, ay, ysTemp)

            'superficie2
            dy = dyCon * (TE.TsupInt(i) - TE.TsupInt(i - 1))
            csy = cy - dy
            g.DrawLine(hPenGreen, ax, cy, ay, csy)


            ax = ay
            asy = ysCon
            bsy = ysTemp
            cy = csy

        Next

        g.Flush()

        ' The old bitmap is released, and bmComp now belongs to the PictureBox, so it is not
        ' disposed below.
        If picTemp.Image IsNot Nothing Then picTemp.Image.Dispose()
        picTemp.Image = bmComp

        g.Flush()
        g.Dispose()
        hpen.Dispose()
        hPenRed.Dispose() : hPenGreen.Dispose() : bfill.Dispose()

    End Sub

    Private Sub chkIrr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIrr.CheckedChanged
        If bLoading Then Exit Sub
        If chkIrr.Checked Then
            TE.bIrr = 0
        Else
            TE.bIrr = 1
        End If
        scriviTemp()
    End Sub
End Class
