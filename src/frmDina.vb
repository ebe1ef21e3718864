''' <summary>
''' Windows form that runs the dynamic wall calculation held in EF, shows its results beside the
''' steady-state values of parete, and draws two plots. The btnCalc handler calls EF.calcola, fills
''' the result labels, draws time histories into picTemp, then rebuilds picGraf from the layer
''' drawing (grafStrati) and a temperature or flux scale. grafTemp and grafFlussi draw one hourly
''' profile onto that same picGraf bitmap, using the limits and scales stored in the form fields by
''' grafScalaTemp or grafScalaFlussi. So the order is layers, then scale, then profiles; profiles
''' keep stacking until the layers and scale are redrawn.
''' </summary>
Public Class frmDina
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays True until the Load event, so radio-button CheckedChanged events raised while
    ''' InitializeComponent sets initial states do not redraw plots or write EF.tipoBordo.
    ''' </summary>
    Private bLoading As Boolean = True


    '===============================================================
    '             DATI DA PASSARE ALLA DINAMICA
    '===============================================================

    Public EF As New clsElFin


    ''' <summary>
    ''' Temperature axis limits in multiples of 10, set by grafScalaTemp and read by grafTemp to
    ''' place profile points on the same scale.
    ''' </summary>
    Private Tmax, Tmin As Integer

    ''' <summary>
    ''' Flux axis limits, set by grafScalaFlussi and read by grafFlussi.
    ''' </summary>
    Private PhiMax, PhiMin As Integer

    ''' <summary>
    ''' Pixels per unit of wall thickness (scalaX), per degree (scalaT) and per flux unit (scalaF);
    ''' they stay zero until a scale routine has run.
    ''' </summary>
    Private scalaX, scalaT, scalaF As Single

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Me.UseWaitCursor = True

        ' Every label below reads values produced by this call, so it must come first.
        EF.calcola()

        lblYieA.Text = Format(EF.Yie, "0.0000")
        lblFaA.Text = Format(EF.fa, "0.0000")

        Dim minuti As Integer

        ' phi = 9.5 h gives 570 minutes, shown as "9h 30'".
        minuti = EF.phi * 60

        ' minuti \ 60 is integer division giving the hours, and minuti minus 60 times that is the
        ' remainder in minutes; 570 gives 9 and 30.
        lblPhiA.Text = ((minuti \ 60).ToString & "h " & (minuti - 60 * (minuti \ 60)).ToString & "'")

        minuti = EF.phiT * 60

        lblPhiT.Text = ((minuti \ 60).ToString & "h " & (minuti - 60 * (minuti \ 60)).ToString & "'")

        minuti = EF.phiPhi * 60

        lblPhiPhi.Text = ((minuti \ 60).ToString & "h " & (minuti - 60 * (minuti \ 60)).ToString & "'")

        If EF.Yee = 0 Then
            lblYeeA.Text = "n.d."
        Else
            lblYeeA.Text = Format(EF.Yee, "0.0000")
        End If

        If EF.Yii = 0 Then
            lblYiiA.Text = "n.d."
        Else
            lblYiiA.Text = Format(EF.Yii, "0.0000")
        End If

        ' Ce is hidden whenever Yee is zero and Ci whenever Yii is zero, so each coefficient shows
        ' only when its matching admittance does.
        If EF.Yee = 0 Then
            lblCeA.Text = "n.d."
        Else
            lblCeA.Text = Format(EF.Ce, "0.0000")
        End If

        If EF.Yii = 0 Then
            lblCiA.Text = "n.d."
        Else
            lblCiA.Text = Format(EF.Ci, "0.0000")
        End If

        lblRappT.Text = Format(EF.rappT, "0.0000")
        lblRappPhi.Text = Format(EF.rappPhi, "0.0000")

        ' Values are divided by 1000 and shown with one decimal, so 12345 appears as "12.3".
        lblQe.Text = Format(EF.Qe / 1000, "0.0")
        lblQi.Text = Format(EF.Qi / 1000, "0.0")

        ' picTemp always gets the temperature histories after a calculation, whichever graph radio
        ' button is selected.
        grafBordiTemp()

        lblIter.Text = EF.Niter.ToString()

        ' Hour selection is enabled only now, because grafTemp and grafFlussi index into EF result
        ' rows that exist only after calcola.
        nrOra.Enabled = True
        lblDelta.Text = Format(EF.delta, "0.0000")
        lblCp.Text = Format(EF.CpDelta, "0.0")

        Me.UseWaitCursor = False
        btnExp.Enabled = True
        ' grafStrati must run before the scale routine, since that routine draws onto the bitmap
        ' grafStrati places in picGraf.
        grafStrati()
        If rbtGrafFlussi.Checked Then
            grafScalaFlussi()
        Else
            grafScalaTemp()
        End If
    End Sub

    Private Sub btnExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExp.Click
        EF.scriviRis()
        MsgBox("Esportazione eseguita")
    End Sub

    ''' <summary>
    ''' Plots the EF(i), PhiI and PhiS series over time into picTemp on a fresh bitmap, with a thick
    ''' blue line at zero. The vertical range comes from EF(i) and PhiI for steps 1 to Nt.
    ''' </summary>
    Public Sub grafBordiFlux()
        Dim h, v, Vstep, altG, dx, dy As Single
        Dim xPre, x, y, yNew, ypre, ypreNew, yNx, yNxNew, yPhiI, yPhiINew, yPhiS, yPhiSNew As Single
        Dim Vmax, Vmin As Integer

        Dim bmp As New Bitmap(picTemp.ClientSize.Width, picTemp.ClientSize.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim myBrush As New SolidBrush(Me.BackColor)

        Dim pen1 As New Pen(Color.Black, 2)
        Dim pen2 As New Pen(Color.Red, 2)
        Dim pen3 As New Pen(Color.Green, 2)
        Dim pen4 As New Pen(Color.Purple, 2)
        Dim pen6 As New Pen(Color.Magenta, 2)
        Dim pen7 As New Pen(Color.Orange, 2)
        Dim pen5 As New Pen(Color.Blue, 3)
        h = 7.5
        Dim FontStampa As New Font("MS Sans Serif", 8.25, FontStyle.Regular)
        Dim i, j As Integer

        v = 30
        For i = 1 To EF.Nt
            ' Vmax and Vmin start at zero and move out in steps of 10 until they pass every value:
            ' a maximum of 23 gives 30 and a minimum of -7 gives -10. Any value is at least zero
            ' or at most zero, so the range is nonzero whenever Nt is at least 1.
            While EF(i) >= Vmax Or EF.PhiI(i) >= Vmax
                Vmax = Vmax + 10
            End While
            While EF(i) <= Vmin Or EF.PhiI(i) <= Vmin
                Vmin = Vmin - 10
            End While
        Next i

        'Verifica che ci sia qualcosa da scrivere
        If Vmax - Vmin = 0 Then Exit Sub
        'Coefficiente di riduzione per l'asse verticale
        Vstep = (picTemp.ClientSize.Height - 2 * v) / (Vmax - Vmin)
        'Disegna lo sfondo
        g.FillRectangle(myBrush, 0, 0, picTemp.ClientSize.Width, picTemp.ClientSize.Height)
        g.FillRectangle(Brushes.White, v, v, picTemp.ClientSize.Width - 2 * v, picTemp.ClientSize.Height - 2 * v)
        'linee e nomi orizzonatli
        altG = (picTemp.ClientSize.Height - 2 * v) / 5
        For i = 1 To 4
            g.DrawLine(Pens.Blue, v, v + i * altG, picTemp.ClientSize.Width - v, v + i * altG)
            g.DrawString(Format(Vmin + i * (Vmax - Vmin) / 5, "0") & " W/m²", FontStampa, Brushes.Black, 0, picTemp.ClientSize.Height - v - altG * i - 4)
        Next

        ' Screen y of the value zero. With a 330-pixel height, v = 30 and limits -10 to 30, Vstep
        ' is 270 / 40 = 6.75 and zero sits 67.5 pixels above the lower border.
        y = picTemp.ClientSize.Height - v - (Vstep * (0 - Vmin))

        g.DrawLine(pen5, v, y, picTemp.ClientSize.Width - v, y)

        ' Five vertical lines split the width into sixths labelled 4h to 20h, so the plot width is
        ' treated as 24 hours.
        dx = (picTemp.ClientSize.Width - 2 * v) / 6

        For i = 1 To 5
            g.DrawLine(Pens.Blue, v + i * dx, v, v + i * dx, picTemp.ClientSize.Height - v)
            g.DrawString(CStr(i * 4) & "h", FontStampa, Brushes.Black, v + i * dx - 10, picTemp.ClientSize.Height - 25)
        Next
        'contorno
        g.DrawRectangle(Pens.Black, v, v, picTemp.ClientSize.Width - 2 * v, picTemp.ClientSize.Height - 2 * v)
        ' dx is reused as the width of one time step, so Nt steps exactly fill the plot area.
        dx = (picTemp.ClientSize.Width - 2 * v) / EF.Nt
        xPre = v
        y = picTemp.ClientSize.Height - v - CSng(Vstep * (EF(0) - Vmin))
        ypre = picTemp.ClientSize.Height - v - CSng(Vstep * (EF.flusso(0, 1) - Vmin))
        yNx = picTemp.ClientSize.Height - v - CSng(Vstep * (EF.flusso(0, EF.Nx) - Vmin))
        yPhiI = picTemp.ClientSize.Height - v - CSng(Vstep * (EF.PhiI(0) - Vmin))
        yPhiS = picTemp.ClientSize.Height - v - CSng(Vstep * (EF.PhiS(0) - Vmin))

        ' Each segment end is found by adding the scaled change from the previous step to the
        ' previous y. This gives the same points as computing each value's position directly from
        ' Vmin.
        For j = 1 To EF.Nt
            x = xPre + dx
            dy = Vstep * (EF(j) - EF(j - 1))
            yNew = y - dy
            g.DrawLine(pen7, xPre, y, x, yNew)
            dy = Vstep * (EF.PhiI(j) - EF.PhiI(j - 1))
            yPhiINew = yPhiI - dy
            g.DrawLine(pen6, xPre, yPhiI, x, yPhiINew)
            dy = Vstep * (EF.PhiS(j) - EF.PhiS(j - 1))
            yPhiSNew = yPhiS - dy
            g.DrawLine(pen3, xPre, yPhiS, x, yPhiSNew)
            xPre = x
            y = yNew
            ypre = ypreNew
            yNx = yNxNew
            yPhiI = yPhiINew
            yPhiS = yPhiSNew
        Next

        g.Flush()
        ' The previous image is disposed before being replaced, so repeated redraws do not pile up
        ' unreleased bitmaps.
        If picTemp.Image IsNot Nothing Then picTemp.Image.Dispose()
        picTemp.Image = bmp
        g.Flush()
        g.Dispose()

        pen1.Dispose()
        pen2.Dispose() : pen3.Dispose() : pen4.Dispose() : pen5.Dispose() : pen6.Dispose() : pen7.Dispose() : myBrush.Dispose()
        FontStampa.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the Te, Tse, Tsi, Ti and Ts histories into picTemp in red, orange, magenta, purple and
    ''' green, matching the legend labels coloured in the constructor. The axis range is taken from
    ''' Ti and Te only.
    ''' </summary>
    Public Sub grafBordiTemp()
        ' With this statement, an error in any drawing step moves on to the next statement rather
        ' than leaving the routine.
        On Error Resume Next

        Dim h, v, Vstep, dx, dy As Single
        Dim xPre, x, yTe, yTeNew, yTse, yTseNew, yTsi, yTsiNew, yTi, yTiNew, yTs, yTsNew As Single
        Dim Vmax, Vmin As Integer

        Dim bmp As New Bitmap(picTemp.ClientSize.Width, picTemp.ClientSize.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim myBrush As New SolidBrush(Me.BackColor)

        Dim pen1 As New Pen(Color.Black, 2)
        Dim pen2 As New Pen(Color.Red, 2)
        Dim pen3 As New Pen(Color.Green, 2)
        Dim pen4 As New Pen(Color.Purple, 2)
        Dim pen6 As New Pen(Color.Magenta, 2)
        Dim pen7 As New Pen(Color.Orange, 2)
        h = 7.5
        Dim FontStampa As New Font("MS Sans Serif", 8.25, FontStyle.Regular)
        Dim i, j As Integer

        v = 30
        For i = 1 To EF.Nt
            While EF.Ti(i) >= Vmax Or EF.Te(i) >= Vmax
                Vmax = Vmax + 10
            End While
            While EF.Ti(i) <= Vmin Or EF.Te(i) <= Vmin
                Vmin = Vmin - 10
            End While
        Next i

        'Verifica che ci sia qualcosa da scrivere
        If Vmax - Vmin = 0 Then Exit Sub
        'Coefficiente di riduzione per l'asse verticale
        Vstep = (picTemp.ClientSize.Height - 2 * v) / (Vmax - Vmin)
        'Disegna lo sfondo
        g.FillRectangle(myBrush, 0, 0, picTemp.ClientSize.Width, picTemp.ClientSize.Height)
        g.FillRectangle(Brushes.White, v, v, picTemp.ClientSize.Width - 2 * v, picTemp.ClientSize.Height - 2 * v)
        'linee e nomi orizzonatli
        Dim altG As Integer
        ' altG is an Integer here, so the grid spacing is rounded to whole pixels.
        altG = (picTemp.ClientSize.Height - 2 * v) / 5
        For i = 1 To 4
            g.DrawLine(Pens.Blue, v, v + i * altG, picTemp.ClientSize.Width - v, v + i * altG)
            ' Labels are unformatted: with Vmin -10 and Vmax 30 they read -2, 6, 14 and 22 °C.
            g.DrawString(Vmin + i * (Vmax - Vmin) / 5 & "°C", FontStampa, Brushes.Black, 0, picTemp.ClientSize.Height - v - altG * i - 4)
        Next

        dx = CInt((picTemp.ClientSize.Width - 2 * v) / 6)

        For i = 1 To 5
            g.DrawLine(Pens.Blue, v + i * dx, v, v + i * dx, picTemp.ClientSize.Height - v)
            g.DrawString(CStr(i * 4) & "h", FontStampa, Brushes.Black, v + i * dx - 10, picTemp.ClientSize.Height - 25)
        Next
        'contorno
        g.DrawRectangle(Pens.Black, v, v, picTemp.ClientSize.Width - 2 * v, picTemp.ClientSize.Height - 2 * v)
        dx = (picTemp.ClientSize.Width - 2 * v) / EF.Nt
        xPre = v
        yTe = picTemp.ClientSize.Height - v - CSng(Vstep * (EF.Te(0) - Vmin))
        yTse = picTemp.ClientSize.Height - v - CSng(Vstep * (EF.Tse(0) - Vmin))
        yTsi = picTemp.ClientSize.Height - v - CSng(Vstep * (EF.Tsi(0) - Vmin))
        yTi = picTemp.ClientSize.Height - v - CSng(Vstep * (EF.Ti(0) - Vmin))
        yTs = picTemp.ClientSize.Height - v - CSng(Vstep * (EF.Ts(0) - Vmin))

        For j = 1 To EF.Nt
            x = xPre + dx
            dy = Vstep * (EF.Te(j) - EF.Te(j - 1))
            yTeNew = yTe - dy
            g.DrawLine(pen2, xPre, yTe, x, yTeNew)
            dy = Vstep * (EF.Tse(j) - EF.Tse(j - 1))
            yTseNew = yTse - dy
            g.DrawLine(pen7, xPre, yTse, x, yTseNew)
            dy = Vstep * (EF.Tsi(j) - EF.Tsi(j - 1))
            yTsiNew = yTsi - dy
            g.DrawLine(pen6, xPre, yTsi, x, yTsiNew)
            dy = Vstep * (EF.Ti(j) - EF.Ti(j - 1))
            yTiNew = yTi - dy
            g.DrawLine(pen4, xPre, yTi, x, yTiNew)
            dy = Vstep * (EF.Ts(j) - EF.Ts(j - 1))
            yTsNew = yTs - dy
            g.DrawLine(pen3, xPre, yTs, x, yTsNew)
            xPre = x
            yTe = yTeNew
            yTse = yTseNew
            yTsi = yTsiNew
            yTi = yTiNew
            yTs = yTsNew
        Next

        g.Flush()
        If picTemp.Image IsNot Nothing Then picTemp.Image.Dispose()
        picTemp.Image = bmp
        g.Flush()
        g.Dispose()

        pen1.Dispose()
        pen2.Dispose() : pen3.Dispose() : pen4.Dispose() : pen6.Dispose() : pen7.Dispose() : myBrush.Dispose()
        FontStampa.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the wall as adjacent coloured rectangles, one per entry of parete.materiali, each
    ''' width proportional to its thickness over parete.spess. On a 460-pixel box a layer 0.1 thick
    ''' in a 0.4 wall gets (460 - 60) × 0.25 = 100 pixels.
    ''' </summary>
    Public Sub grafStrati()
        Dim y As Integer
        Dim h As Single
        Dim bmp2 As New Bitmap(picGraf.Width, picGraf.Height)
        Dim col As Color
        Dim g As Graphics = Graphics.FromImage(bmp2)

        Dim i As Integer
        Dim myBrush As SolidBrush
        Dim HatchBrush1 As Drawing2D.HatchBrush

        y = 30

        ' The image is cleared first, so with no materials picGraf is left empty; the scale and
        ' profile routines need an image here.
        picGraf.Image = Nothing

        With parete.materiali
            If .Count = 0 Then Exit Sub

            'Sfondo bianco del riquadro
            g.FillRectangle(Brushes.White, 0, 0, picGraf.Width, picGraf.Height)
            h = y
            Dim v As Single = y
            Dim l As Single
            l = picGraf.Height - 2 * y
            For i = 1 To .Count
                ' The fill colour comes from colore applied to the layer's cat value; layers with
                ' bUte = 1 get a black diagonal hatch over that colour.
                col = colore(.Item(i - 1).cat)
                myBrush = New SolidBrush(col)
                HatchBrush1 = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, col)
                v = CSng(.Item(i - 1).spess * (picGraf.Width - 2 * y) / parete.spess)
                If .Item(i - 1).bUte = 1 Then
                    g.FillRectangle(HatchBrush1, h, y, v, l)
                Else
                    g.FillRectangle(myBrush, h, y, v, l)
                End If
                myBrush.Dispose()
                HatchBrush1.Dispose()
                h = h + v
            Next i
            'contorno 
            g.DrawRectangle(Pens.Black, y, y, picGraf.ClientSize.Width - 2 * y, picGraf.ClientSize.Height - 2 * y)
        End With

        g.Flush()
        'pulisce il piture e il background
        picGraf.Image = bmp2.Clone()
        g.Dispose()
        bmp2.Dispose()


    End Sub

    ''' <summary>
    ''' Handles both Activated and VisibleChanged, so the parameter labels are refreshed from parete
    ''' each time the form is shown or brought forward, but not while it is hidden.
    ''' </summary>
    Private Sub frmDina_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        If Not Me.Visible Then Return
        scriviParam()
    End Sub

    Private Sub frmDina_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bLoading = False
    End Sub
    ''' <summary>
    ''' Copies steady-state properties of parete into the left-hand labels, redraws the layers and
    ''' enables the calculation button.
    ''' </summary>
    Private Sub scriviParam()
        lblSpess.Text = Format(parete.spess, "0.000")
        lblMassaSup.Text = Format(parete.massaSup, "0.00")
        ' Resistance is shown as the inverse of U.
        lblRes.Text = Format(1 / parete.U, "0.0000")
        lblU.Text = Format(parete.U, "0.0000")
        lblYie.Text = Format(parete.Yie, "0.0000")
        lblFa.Text = Format(parete.f, "0.0000")

        Dim minuti As Integer

        minuti = parete.phi * 60

        lblPhi.Text = ((minuti \ 60).ToString & "h " & (minuti - 60 * (minuti \ 60)).ToString & "'")
        lblYee.Text = Format(parete.Yee, "0.0000")
        lblYii.Text = Format(parete.Yii, "0.0000")
        lblCe.Text = Format(parete.chiEst, "0.0000")
        lblCi.Text = Format(parete.chiInt, "0.0000")
        grafStrati()
        btnCalc.Enabled = True
    End Sub

    ''' <summary>
    ''' Finds temperature limits over Te and Ti, stores them and the scales in form fields, and
    ''' draws temperature gridlines plus a blue vertical line at EF.delta onto the existing picGraf
    ''' image.
    ''' </summary>
    Public Sub grafScalaTemp()

        Dim bmp As Bitmap = picGraf.Image
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim h, y As Single

        Dim i As Integer

        Dim x, xDelta As Single

        h = 7.5
        Dim FontStampa As New Font("MS Sans Serif", 8.25, FontStyle.Regular)

        y = 30
        ' Limits start inverted and move in steps of 10 until they pass the data: values from -5
        ' to 35 end with Tmax 40 and Tmin -10.
        Tmax = -100
        Tmin = 100

        For i = 1 To EF.Nt
            While EF.Te(i) > Tmax Or EF.Ti(i) > Tmax
                Tmax = Tmax + 10
            End While
            While EF.Te(i) < Tmin Or EF.Ti(i) < Tmin
                Tmin = Tmin - 10
            End While
        Next i

        If Tmax - Tmin = 0 Then Exit Sub
        scalaX = (picGraf.Width - 2 * y) / parete.spess
        scalaT = (picGraf.Height - 2 * y) / (Tmax - Tmin)
        Dim altG As Integer
        altG = (picGraf.Height - 2 * y) / 5
        For i = 1 To 4
            g.DrawLine(Pens.Blue, y, y + i * altG, picGraf.ClientSize.Width - y, y + i * altG)
            g.DrawString(Tmin + i * (Tmax - Tmin) / 5 & "°C", FontStampa, Brushes.Black, 0, picGraf.ClientSize.Height - y - altG * i - 4)
        Next

        ' h and x are reused as the lower and upper y coordinates of the delta line.
        h = picGraf.ClientSize.Height - y
        x = y

        xDelta = y + CSng(EF.delta * scalaX)

        g.DrawLine(Pens.Blue, xDelta, h, xDelta, x)

        g.Flush()
        picGraf.Image = bmp
        g.Dispose()
        FontStampa.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the temperature profile across the wall for hour indOra as a black line over the
    ''' existing picGraf image.
    ''' </summary>
    Public Sub grafTemp(ByVal indOra As Integer)
        Dim bmp As Bitmap = picGraf.Image
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim dy, dx, y, yNew, h As Single

        Dim i As Integer

        Dim x, xNew As Single

        h = 7.5
        Dim FontStampa As New Font("MS Sans Serif", 8.25, FontStyle.Regular)

        dx = 30

        x = dx

        ' The result row for the hour is indOra × 3600 / DeltaT; hour 6 with DeltaT 900 gives row
        ' 24. Node 0 is at the left border and each later node is DeltaX(i) × scalaX pixels
        ' further right.
        y = picGraf.ClientSize.Height - dx - CInt(scalaT * (EF.T(indOra * 3600 / EF.DeltaT, 0) - Tmin))

        For i = 1 To EF.Nx
            h = EF.DeltaX(i) * scalaX
            xNew = x + h
            dy = scalaT * (EF.T(indOra * 3600 / EF.DeltaT, i) - EF.T(indOra * 3600 / EF.DeltaT, i - 1))
            yNew = y - dy

            g.DrawLine(Pens.Black, x, y, xNew, yNew)
            x = xNew
            y = yNew
        Next
        g.Flush()
        picGraf.Image = bmp
        g.Dispose()
        FontStampa.Dispose()

    End Sub
    ''' <summary>
    ''' Finds flux limits over every row 0 to Nt and cells 1 to Nx of EF.flusso, stores the scale
    ''' and draws flux gridlines and a blue zero line.
    ''' </summary>
    Public Sub grafScalaFlussi()

        Dim bmp As Bitmap = picGraf.Image
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim h, y As Single

        Dim i, j As Integer

        Dim yZero As Single

        h = 7.5
        Dim FontStampa As New Font("MS Sans Serif", 8.25, FontStyle.Regular)

        y = 30

        Dim myPen As New Pen(Color.Blue, 2)


        PhiMax = -100
        PhiMin = 100

        For i = 0 To EF.Nt
            For j = 1 To EF.Nx
                ' These tests use >= and <=, so a value exactly on a multiple of 10 pushes the
                ' limit one more step out.
                While EF.flusso(i, j) >= PhiMax
                    PhiMax = PhiMax + 10
                End While
                While EF.flusso(i, j) <= PhiMin
                    PhiMin = PhiMin - 10
                End While
            Next
        Next

        If PhiMax - PhiMin = 0 Then Exit Sub
        scalaX = (picGraf.Width - 2 * y) / parete.spess
        scalaF = (picGraf.Height - 2 * y) / (PhiMax - PhiMin)
        Dim altG As Integer
        altG = (picGraf.Height - 2 * y) / 5
        For i = 1 To 4
            g.DrawLine(Pens.Blue, y, y + i * altG, picGraf.ClientSize.Width - y, y + i * altG)
            g.DrawString(Format(PhiMin + i * (PhiMax - PhiMin) / 5, "0.0") & " W/m²", FontStampa, Brushes.Black, 0, picGraf.ClientSize.Height - y - altG * i - 4)
        Next

        yZero = picGraf.ClientSize.Height - y - (scalaF * (0 - PhiMin))

        g.DrawLine(myPen, y, yZero, picGraf.ClientSize.Width - y, yZero)


        g.Flush()
        picGraf.Image = bmp
        g.Dispose()
        FontStampa.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the flux profile for hour indOra, using the same row index as grafTemp and the limits
    ''' from grafScalaFlussi.
    ''' </summary>
    Public Sub grafFlussi(ByVal indOra As Integer)
        Dim bmp As Bitmap = picGraf.Image
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim dy, dFl, y, yNew, h As Single

        Dim i As Integer

        Dim x As Single

        h = 7.5
        Dim FontStampa As New Font("MS Sans Serif", 8.25, FontStyle.Regular)

        x = 30

        ' The first flux point sits at the middle of the first cell. Each later point is DeltaX(i)
        ' × scalaX further right.
        h = (x + 0.5 * (EF.DeltaX(1) * scalaX))

        y = picGraf.ClientSize.Height - x - CSng(scalaF * (EF.flusso(indOra * 3600 / EF.DeltaT, 1) - PhiMin))

        x = h
        For i = 2 To EF.Nx
            dy = EF.DeltaX(i) * scalaX
            h = x + dy
            dFl = scalaF * (EF.flusso(indOra * 3600 / EF.DeltaT, i) - EF.flusso(indOra * 3600 / EF.DeltaT, i - 1))
            yNew = y - dFl

            g.DrawLine(Pens.Black, x, y, h, yNew)
            x = h
            y = yNew
        Next
        g.Flush()
        picGraf.Image = bmp
        g.Dispose()
        FontStampa.Dispose()

    End Sub

    ''' <summary>
    ''' Values above 24 wrap to 0, so stepping past the end of the day restarts at hour 0. Each
    ''' change adds one more profile to the plot.
    ''' </summary>
    Private Sub nrOra_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nrOra.ValueChanged
        If nrOra.Value > 24 Then nrOra.Value = 0
        If rbtGrafFlussi.Checked Then
            grafFlussi(nrOra.Value)
        Else
            grafTemp(nrOra.Value)
        End If

    End Sub

    ''' <summary>
    ''' Removes the plotted profiles by redrawing the layers and the current scale.
    ''' </summary>
    Private Sub btnCanc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanc.Click
        grafStrati()
        If rbtGrafFlussi.Checked Then
            grafScalaFlussi()
        Else
            grafScalaTemp()
        End If

    End Sub

    Private Sub picTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTemp.Click

    End Sub

    Private Sub txtTeMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTeMax.TextChanged
        ' The text goes through VirgPunto and then Val, which reads only a leading number with a
        ' period as decimal separator; empty or non-numeric text gives 0.
        EF.TeMax = Val(VirgPunto(txtTeMax.Text))
    End Sub

    Private Sub txtTeMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTeMin.TextChanged
        EF.TeMin = Val(VirgPunto(txtTeMin.Text))
    End Sub

    Private Sub txtTiMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTiMax.TextChanged
        EF.TiMax = Val(VirgPunto(txtTiMax.Text))
    End Sub

    Private Sub txtTiMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTiMin.TextChanged
        EF.TiMin = Val(VirgPunto(txtTiMin.Text))
    End Sub

    ''' <summary>
    ''' Both radio buttons raise this event on every switch, one unchecked and one checked; the
    ''' Checked test makes the redraw run once. Tag 1 selects the flux plots, any other tag the
    ''' temperature plots.
    ''' </summary>
    Private Sub rbtGraf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtGrafFlussi.CheckedChanged, rbtGrafTemp.CheckedChanged
        If bLoading Then Exit Sub
        Dim rbt As RadioButton = sender

        If rbt.Checked Then
            grafStrati()
            If CInt(rbt.Tag) = 1 Then
                'stazionario/flussi
                grafBordiFlux()
                grafScalaFlussi()
            Else
                'stazionario/temperature
                grafBordiTemp()
                grafScalaTemp()
            End If
        End If

    End Sub

    Private Sub rbtBordo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtBordoLin.CheckedChanged, rbtBordoPer.CheckedChanged
        If bLoading Then Exit Sub
        Dim rbt As RadioButton = sender

        ' The selected button's Tag, converted to Byte, becomes the boundary type used by EF.
        If rbt.Checked Then EF.tipoBordo = CByte(rbt.Tag)
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        colForm(Me)
        ' These label colours match the pens used for the temperature histories in grafBordiTemp,
        ' serving as its legend.
        lblRed.BackColor = Color.Red
        lblOrange.BackColor = Color.Orange
        lblGreen.BackColor = Color.Green
        lblMagenta.BackColor = Color.Magenta
        lblPurple.BackColor = Color.Purple

        lblRed.ForeColor = Color.White
        lblOrange.ForeColor = Color.White
        lblGreen.ForeColor = Color.White
        lblMagenta.ForeColor = Color.White
        lblPurple.ForeColor = Color.White

        ' frmMainDalvovex must already exist when this form is created, since it becomes the MDI
        ' parent.
        Me.MdiParent = frmMainDalvovex
        ' The size is copied from the parent before the window is maximized inside it.
        Me.Size = frmMainDalvovex.Size
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub chkHe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHe.CheckedChanged
        ' The checkbox switches EF.he between two fixed values. Nothing is recalculated here.
        If chkHe.Checked Then
            EF.he = 25000000
        Else
            EF.he = 25
        End If
    End Sub

    Private Sub lblPhiA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPhiA.Click

    End Sub


End Class
