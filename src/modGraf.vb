' Draws the condensation charts for a wall into bitmaps, using the interface values of a
' clsGlaser. grafGlaser draws two panels side by side: temperature across the wall thickness on
' the left, and pressure, saturation pressure and relative humidity on the right, all for one
' table index. graficoCond plots twelve monthly values for each interface flagged as condensing.
' Both render to a new bitmap sized from the picture box, or from the given width and height when
' there is no box. They then hand the bitmap to the box, disposing its old image, or dispose it
' themselves, and optionally save a JPEG copy. grafInterf draws onto the image already in the box,
' so it needs one of the other two to have run first.
Imports it.anit.base
Imports it.anit.base.anitUtil
Imports System.Math

Module modGraf

    ''' <summary>
    ''' Index picks which element of each interface's Temp, Press and PressS arrays is plotted.
    ''' largh and alt are read only when pic is Nothing, and a non-empty sFile receives a JPEG
    ''' whether or not a picture box is given.
    ''' </summary>
    Public Sub grafGlaser(ByRef Index As Integer, ByRef pic As PictureBox, ByRef vap As clsGlaser, Optional ByVal sFile As String = "", Optional ByVal largh As Integer = 0, Optional ByVal alt As Integer = 0)
        Dim i, lx, ly, largh_tot, altezza_tot As Integer
        Dim scalSp, scalP, posY, StY, PSopra, x As Single
        Dim bmStil As Brush
        Dim bmFin As Bitmap
        Dim grafFin As Graphics
        Dim font_testo As System.Drawing.Font
        Dim penStil As Pen
        Dim stringFormatTesto As StringFormat
        Dim punto As clsInterfaccia
        Dim materiale As clsMateriale
        Dim Tmax, Pmax As Double
        Dim TAsse, PAsse, PsSopra, PsAsse As Single
        Dim URSopra, URAsse As Single

        ' Bitmap rejects a zero width or height, so with no picture box both largh and alt must be
        ' set; their defaults of 0 are not a drawable size.
        If pic Is Nothing Then
            'grafica sono l'area da iniettare nel documento becodoc
            largh_tot = largh
            altezza_tot = alt
        Else
            largh_tot = pic.ClientSize.Width 'dimensioni dell'area di disegno finale 
            altezza_tot = pic.ClientSize.Height
        End If

        bmFin = New Bitmap(largh_tot, altezza_tot)
        grafFin = Graphics.FromImage(bmFin)
        bmStil = New SolidBrush(Color.White)
        penStil = New Pen(Color.Black, 0.3)
        Dim lp As Single = 7.5
        stringFormatTesto = CType(StringFormat.GenericDefault.Clone, StringFormat)
        font_testo = New Font("MS Sans Serif", lp, FontStyle.Regular)

        grafFin.FillRectangle(bmStil, 0, 0, largh_tot, altezza_tot)

        '-----------------------------------------------------------------------------
        'disegna grafico Glaser

        lx = 200
        ' Layout in pixels: each panel is 200 wide and 165 high and starts at y 40. The
        ' temperature panel starts at x 15 and the pressure panel at 30+15+200 = 245. The humidity
        ' scale column xHR is at 60+15+400 = 475, which is 30 px right of the pressure panel's
        ' edge at 445.
        ly = 165
        Dim xTemp As Integer = 15
        Dim xpress As Integer = 30 + xTemp + lx
        Dim xHR As Integer = 60 + xTemp + 2 * lx
        Dim yLeg As Integer = 40
        ' Puts the axis caption one text line below the thickness numbers, which are drawn at the
        ' panels' bottom edge yLeg + ly = 205.
        Dim y1 As Integer = ly + yLeg + font_testo.Height + 2 'posizione y scritte legenda

        stringFormatTesto.Alignment = StringAlignment.Center
        grafFin.FillRectangle(bmStil, 0, 0, largh_tot, altezza_tot)
        grafFin.FillRectangle(Brushes.White, xTemp, yLeg, lx, ly)
        grafFin.FillRectangle(Brushes.White, xpress, yLeg, lx, ly)
        penStil.Color = Color.Blue

        'disegna linee cm x spessori
        posY = ly / 5
        ' Four lines at 33 px spacing split each panel into five bands, matching the five scale
        ' labels drawn later at the same heights.
        For i = 1 To 4
            grafFin.DrawLine(penStil, xTemp, yLeg + posY * i, xTemp + lx, yLeg + posY * i)
            grafFin.DrawLine(penStil, xpress, yLeg + posY * i, xpress + lx, yLeg + posY * i)
        Next
        ' scalSp converts wall thickness to pixels so that the whole wall fills the panel width,
        ' and posY is reused as the running thickness. For a wall of 0.3 whose first layer is
        ' 0.12, scalSp is about 666.7 and the first boundary falls 80 px in, labelled "12".
        scalSp = lx / vap.parete.spess
        posY = 0
        For i = 1 To vap.parete.materiali.Count
            materiale = vap.parete.materiali(i - 1)
            posY += CSng(materiale.spess)
            x = posY * scalSp
            ' The end of the last layer gets no divider here; the panel frame drawn at the end
            ' marks the right edge.
            If i < vap.parete.materiali.Count Then
                grafFin.DrawLine(penStil, xTemp + x, yLeg, xTemp + x, yLeg + ly)
                grafFin.DrawLine(penStil, xpress + x, yLeg, xpress + x, yLeg + ly)
            End If
            'scrive percentuali di spessore
            grafFin.DrawString((posY * 100).ToString("0"), font_testo, Brushes.Black, xTemp + x, yLeg + ly, stringFormatTesto)
            grafFin.DrawString((posY * 100).ToString("0"), font_testo, Brushes.Black, xpress + x, yLeg + ly, stringFormatTesto)
        Next i
        'disegna livello minimo di umidità
        posY = ly * 0.3
        penStil.Color = Color.Red
        grafFin.DrawLine(penStil, xpress, yLeg + posY, xpress + lx, yLeg + posY)

        grafFin.DrawString("0", font_testo, Brushes.Black, xTemp, yLeg + ly, stringFormatTesto)
        grafFin.DrawString("0", font_testo, Brushes.Black, xpress, yLeg + ly, stringFormatTesto)
        grafFin.DrawString("Spessore [cm]", font_testo, Brushes.Black, xTemp, y1, StringFormat.GenericDefault)
        grafFin.DrawString("Spessore [cm]", font_testo, Brushes.Black, xpress, y1, StringFormat.GenericDefault)
        'titoli cartelle
        font_testo.Dispose()
        font_testo = New Font("MS Sans Serif", lp, FontStyle.Bold)
        ' The three right-panel titles are stacked at y 0, one text height and two text heights,
        ' each in the color of its curve: green for saturation pressure, black for pressure, red
        ' for humidity.
        grafFin.DrawString("Pressione di saturazione [Pa]", font_testo, Brushes.Green, xpress, 0, StringFormat.GenericDefault)

        penStil.Color = Color.Black
        grafFin.DrawString("Temperatura [°C]", font_testo, Brushes.Black, xTemp, yLeg - font_testo.Height - 5, StringFormat.GenericDefault)
        grafFin.DrawString("Pressione nell'interfaccia [Pa]", font_testo, Brushes.Black, xpress, font_testo.Height, StringFormat.GenericDefault)
        grafFin.DrawString("Umidità relativa [%]", font_testo, Brushes.Red, xpress, 2 * font_testo.Height, StringFormat.GenericDefault)
        font_testo.Dispose()
        font_testo = New Font("MS Sans Serif", lp, FontStyle.Regular)
        ' With Index 0 or less, only the grid, the thickness numbers and the titles are drawn: no
        ' scale values and no curves.
        If Index > 0 Then
            'calcola valori Tmax e Pmax
            Tmax = 0 : Pmax = 0
            For Each punto In vap.interfacce
                ' Tmax rises in 5 °C steps until it is more than 1 above every interface
                ' temperature; a maximum of 19.5 gives 25. Pmax does the same in 500 Pa steps,
                ' keeping a 100 Pa margin over saturation pressure.
                Do While Tmax <= punto.Temp(Index) + 1
                    Tmax += 5
                Loop
                Do While Pmax <= punto.PressS(Index) + 100
                    Pmax += 500
                Loop
            Next

            'ridisegna le scale lungo gli assi delle ordinate
            stringFormatTesto.Alignment = StringAlignment.Far
            posY = ly / 5
            For i = 1 To 5
                StY = yLeg + ly - i * posY
                grafFin.DrawString((i * Tmax / 5).ToString, font_testo, Brushes.Black, xTemp, StY, stringFormatTesto)
                grafFin.DrawString((i * Pmax / 5).ToString, font_testo, Brushes.Black, xpress, StY, stringFormatTesto)
                grafFin.DrawString((i * 100 / 5).ToString & "%", font_testo, Brushes.Red, xHR, StY, stringFormatTesto)
            Next

            'traccia linee di temperatura
            penStil.Dispose()
            ' A 3 px pen draws the curves. From here posY is reused as an x pixel coordinate
            ' rather than a thickness.
            penStil = New Pen(Color.Black, 3)
            punto = vap.interfacce(0)
            'calcola coord spessore di partenza
            posY = xTemp
            i = 1
            ' Plotting starts after the first bVent layers; with bVent 0 it starts at the left
            ' edge xTemp.
            Do While i <= vap.parete.bVent
                materiale = vap.parete.materiali(i - 1)
                posY += CSng(materiale.spess * scalSp)
                i += 1
            Loop 'lo spess parte dalla faccia esterna materiale fino alla bocca d'aria
            ' Each value maps to y as yLeg + ly - value * ly / max, so 0 lands on the bottom edge
            ' and max on the top. For example, temperature 10 with Tmax 25 gives 205 - 66 = 139.
            StY = yLeg + ly - punto.Temp(Index) * ly / Tmax 'scalY Temp
            PSopra = yLeg + ly - punto.Press(Index) * ly / Pmax
            PsSopra = yLeg + ly - punto.PressS(Index) * ly / Pmax
            ' Humidity is Press over PressS, scaled so that a ratio of 1 reaches the top edge.
            URSopra = yLeg + ly - punto.Press(Index) / punto.PressS(Index) * ly 'scalY Umidità

            ' Each later interface adds one segment per curve, starting from the previous point.
            ' Its spess is the thickness since the previous interface, so with posY 15, spess 0.12
            ' and scalSp 666.7 the segment ends at x 95.
            For i = 2 To vap.interfacce.Count
                punto = vap.interfacce(i - 1)
                scalP = posY + punto.spess * scalSp
                TAsse = yLeg + ly - punto.Temp(Index) * ly / Tmax
                PAsse = yLeg + ly - punto.Press(Index) * ly / Pmax
                PsAsse = yLeg + ly - punto.PressS(Index) * ly / Pmax
                ' When PressS is 0 the ratio is not computed and URAsse is set to pixel row 0, the
                ' top edge of the bitmap.
                If punto.PressS(Index) = 0 Then
                    URAsse = 0
                Else
                    URAsse = yLeg + ly - punto.Press(Index) / punto.PressS(Index) * ly 'scalY Umidità
                End If
                '
                penStil.Color = Color.Black
                grafFin.DrawLine(penStil, posY, StY, scalP, TAsse)
                ' posY already includes the left margin xTemp, so the right panel subtracts it before
                ' adding xpress.
                grafFin.DrawLine(penStil, xpress - xTemp + posY, PSopra, xpress - xTemp + scalP, PAsse)
                penStil.Color = Color.Green
                grafFin.DrawLine(penStil, xpress - xTemp + posY, PsSopra, xpress - xTemp + scalP, PsAsse)
                penStil.Color = Color.Red
                grafFin.DrawLine(penStil, xpress - xTemp + posY, URSopra, xpress - xTemp + scalP, URAsse)
                'aggiorna coordinate
                posY = scalP
                StY = TAsse
                PSopra = PAsse
                PsSopra = PsAsse
                URSopra = URAsse
            Next
        End If 'se indice della tabella > 0
        '--------------------------------------------------------------------------------------------
        'ridisegna i riquadri grafici e imposta caratteristiche di visualizzazione
        penStil.Width = 1
        penStil.Color = Color.Black
        grafFin.DrawRectangle(penStil, xTemp, yLeg, lx, ly)
        grafFin.DrawRectangle(penStil, xpress, yLeg, lx, ly)

        grafFin.Flush()
        If pic IsNot Nothing Then
            ' bmFin is not disposed, because the picture box keeps displaying it; the image it
            ' replaces is.
            If pic.Image IsNot Nothing Then pic.Image.Dispose()
            ' The picture box keeps this bitmap as its image, and grafInterf later draws onto it.
            pic.Image = bmFin
        End If

        If sFile <> "" Then
            bmFin.Save(sFile, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If

        grafFin.Flush() 'salva grafico finale (sempre stesso comando via via)
        grafFin.Dispose()  'libera risorse grafico
        penStil.Dispose()
        font_testo.Dispose()
        bmStil.Dispose() : stringFormatTesto.Dispose()
        ' When no picture box took the bitmap, it served only for the JPEG and is disposed here.
        If pic Is Nothing Then bmFin.Dispose()

    End Sub


    ''' <summary>
    ''' Draws onto pic's current image, which must be a Bitmap such as the one grafGlaser or
    ''' graficoCond placed there. bSx and bDx are the left and right margins, in pixels, of the
    ''' width the wall thickness spans. bSopra and bSotto set where the lines start and end
    ''' vertically.
    ''' </summary>
    Public Sub grafInterf(ByRef pic As PictureBox, ByRef gla As clsGlaser, ByVal bSx As Single, ByVal bDx As Single, ByVal bSopra As Single, ByVal bSotto As Single)

        Dim grafFin As Graphics
        Dim bmFin As Bitmap
        Dim font_testo As System.Drawing.Font
        Dim x0, y0, y9 As Single
        Dim Ix, Idx As Single
        Dim i As Integer

        bmFin = CType(pic.Image, Bitmap)
        grafFin = Graphics.FromImage(bmFin)

        font_testo = New Font("MS Sans Serif", 8)
        y0 = bSopra
        y9 = pic.Height - bSotto + 5
        ' x0 skips the thickness spessFuoriInterc at the plot's scale. For example, a 400 px wide
        ' box with margins 30 and 20 leaves 350 px; for a wall of 0.35 and spessFuoriInterc 0.05,
        ' x0 = 30 + 50 = 80.
        x0 = bSx + gla.parete.spessFuoriInterc * (pic.Width - bSx - bDx) / gla.parete.spess
        Ix = x0 : Idx = x0

        ' The first and last interfaces are skipped, so only inner ones get a line: red when bCond
        ' is set, black otherwise, labelled i - 1 just below. Continuing the example, an interface
        ' with spess 0.1 draws at x 180, labelled 1.
        For i = 2 To gla.interfacce.Count - 1
            Dim punto As clsInterfaccia = gla.interfacce(i - 1)
            ' Ix and Idx are equal after this step, so each line is vertical; the running x
            ' carries over to the next interface.
            Ix = Idx + punto.spess * (pic.Width - bSx - bDx) / gla.parete.spess
            Idx = Ix
            If punto.bCond Then
                grafFin.DrawLine(Pens.Red, Ix, y0, Idx, y9)
            Else
                grafFin.DrawLine(Pens.Black, Ix, y0, Idx, y9)
            End If
            grafFin.DrawString((i - 1).ToString, font_testo, Brushes.Black, Ix - 5, y9)
        Next i
        grafFin.Flush()
        pic.Image = bmFin
        grafFin.Dispose()
        font_testo.Dispose()

    End Sub

    ''' <summary>
    ''' Plots Ma(1) to Ma(12) of each interface with bCond set as a polyline across twelve positions
    ''' labelled from mese. Each curve gets a colored legend entry to the right of the plot. The
    ''' optional parameters behave as in grafGlaser.
    ''' </summary>
    Public Sub graficoCond(ByRef pic As PictureBox, ByRef vap As clsGlaser, Optional ByVal sFile As String = "", Optional ByVal largh As Integer = 0, Optional ByVal alt As Integer = 0)
        Dim i, jj, lx, ly, largh_tot, altezza_tot As Integer
        Dim scalSx As Integer
        Dim x, y As Integer
        Dim bmStil As Brush
        Dim bmFin As Bitmap
        Dim grafFin As Graphics
        Dim font_testo As System.Drawing.Font
        Dim penStil As Pen
        Dim stringFormatTesto As StringFormat
        Dim punto As clsInterfaccia
        Dim Mmax As Double
        Dim scaleY As Integer
        Dim x1, y1, y2, scaleM, ordinata As Integer
        Dim nn, vR, vV, vB, W As Integer


        If pic Is Nothing Then
            'grafica sono l'area da iniettare nel documento becodoc
            largh_tot = largh
            altezza_tot = alt
        Else
            largh_tot = pic.ClientSize.Width 'dimensioni dell'area di disegno finale 
            altezza_tot = pic.ClientSize.Height
        End If

        bmFin = New Bitmap(largh_tot, altezza_tot)
        grafFin = Graphics.FromImage(bmFin)
        bmStil = New SolidBrush(Color.White)
        penStil = New Pen(Color.Black, 0.3)
        Dim lp As Single = 7.5
        stringFormatTesto = CType(StringFormat.GenericDefault.Clone, StringFormat)
        font_testo = New Font("MS Sans Serif", lp, FontStyle.Regular)

        '-----------------------------------------------------------------------------
        'disegna grafico Retraciclo
        'calcola valori max di pressione e umidità da visualizzare e rappresentare nel grafico

        lx = 300 : ly = 150
        ' The plot area is 300 by 150 px with its top-left corner at 30, 30. y2 tracks the legend
        ' row and starts level with the plot's top.
        x1 = 30 : y1 = 30
        y2 = y1
        ' Mmax rounds MaMax up in 0.1 steps from its integer part: 0.23 gives 0.3, and the axis
        ' labels then read 60, 120, 180, 240 and 300 (values times 1000). A MaMax of 0 or less
        ' leaves Mmax at 0, which skips the scales and curves below, so only the frame is drawn.
        Mmax = System.Math.Truncate(vap.MaMax)
        Do While Mmax < vap.MaMax
            Mmax += 0.1
        Loop

        'disegna livelli da 50 a 500 pa di pressione
        grafFin.FillRectangle(bmStil, 0, 0, largh_tot, altezza_tot)
        grafFin.FillRectangle(Brushes.White, x1, y1, lx, ly)

        'disegna cornice
        grafFin.DrawRectangle(penStil, x1, y1, lx, ly)

        'disegna scale lungo gli assi delle ordinate e delle ascisse
        scaleY = CInt(ly / 5)
        scaleM = CInt(lx / 11)
        stringFormatTesto.Alignment = StringAlignment.Far

        If Mmax > 0 Then
            For i = 1 To 4
                ordinata = y1 + ly - (scaleY * i)
                grafFin.DrawLine(Pens.Blue, x1, ordinata, x1 + lx, ordinata)
                grafFin.DrawString((1000 * i * Mmax / 5).ToString("0"), font_testo, Brushes.Black, CSng(x1), CSng(ordinata - font_testo.Height / 2), stringFormatTesto)
            Next i

            grafFin.DrawString((1000 * Mmax).ToString("0"), font_testo, Brushes.Black, CSng(x1), CSng(y1 - font_testo.Height / 2), stringFormatTesto)
            stringFormatTesto.Alignment = StringAlignment.Center

            'disegna linee verticali divisorie dei mesi
            For i = 0 To 11
                scalSx = x1 + scaleM * i
                If i > 0 AndAlso i < 11 Then
                    grafFin.DrawLine(Pens.Blue, scalSx, y1, scalSx, y1 + ly)
                End If
                ' Position i shows mese(i + 10) for the first three positions and mese(i - 2)
                ' after that, so the axis runs mese(10), mese(11), mese(12), then mese(1) to
                ' mese(9). Only the first three characters are shown.
                grafFin.DrawString(mese(CInt(IIf(i < 3, i + 10, i - 2))).Substring(0, 3), font_testo, Brushes.Black, scalSx, y1 + ly, stringFormatTesto)
            Next i
            stringFormatTesto.Alignment = StringAlignment.Near

            'disegna linee interfacce
            For i = 1 To vap.interfacce.Count
                penStil.Width = 2
                punto = vap.interfacce(i - 1)
                If punto.bCond Then
                    ' nn counts the curves drawn so far, and its three low bits pick red, green
                    ' and blue: 1 gives blue, 2 green, 3 cyan, 4 red, 5 magenta and 6 yellow. From
                    ' the seventh curve on, all three stay 0 and the curve is black.
                    nn += 1
                    vR = 0 : vV = 0 : vB = 0
                    If nn < 7 Then
                        vR = nn \ 4
                        W = nn - 4 * vR
                        vV = W \ 2
                        vB = W - 2 * vV
                    End If
                    ' Each legend entry sits one text height plus 4 px below the previous one,
                    ' with a 30 px sample line and its label to the right of the plot.
                    y2 += font_testo.Height + 4
                    x = x1
                    y = CInt(y1 + ly - punto.Ma(1) * ly / Mmax)
                    penStil.Color = Color.FromArgb(vR * 255, vV * 255, vB * 255)
                    bmStil.Dispose()
                    bmStil = New SolidBrush(penStil.Color)
                    ' The first and last interfaces are labelled as the outer and inner surfaces;
                    ' the others by their index minus one, which matches grafInterf's numbering.
                    If i = 1 Then
                        grafFin.DrawString("Superficie esterna", font_testo, bmStil, x1 + lx + 61, y2 - font_testo.GetHeight() / 2, stringFormatTesto)
                    ElseIf i = vap.interfacce.Count Then
                        grafFin.DrawString("Superficie interna", font_testo, bmStil, x1 + lx + 61, y2 - font_testo.GetHeight() / 2, stringFormatTesto)
                    Else
                        grafFin.DrawString("Interfaccia " & i - 1, font_testo, bmStil, x1 + lx + 61, y2 - font_testo.GetHeight() / 2, stringFormatTesto)
                    End If
                    grafFin.DrawLine(penStil, x1 + lx + 30, y2, x1 + lx + 60, y2)
                    'disegna poligonali
                    For jj = 2 To 12
                        scalSx = x + scaleM
                        If jj = 12 Then scalSx = x1 + lx 'prolunga l'ultimo tratto
                        scaleY = CInt(y1 + ly - punto.Ma(jj) * ly / Mmax)
                        grafFin.DrawLine(penStil, x, y, scalSx, scaleY)
                        x = scalSx : y = scaleY
                    Next
                End If
            Next
        End If

        grafFin.Flush()
        If pic IsNot Nothing Then
            If pic.Image IsNot Nothing Then pic.Image.Dispose()
            pic.Image = bmFin
        End If

        If sFile <> "" Then
            bmFin.Save(sFile, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If

        grafFin.Flush() 'salva grafico finale (sempre stesso comando via via)
        grafFin.Dispose()  'libera risorse grafico
        penStil.Dispose()
        font_testo.Dispose()
        bmStil.Dispose() : stringFormatTesto.Dispose()
        If pic Is Nothing Then bmFin.Dispose()

    End Sub

End Module
