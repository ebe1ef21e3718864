Namespace Global.it.anit.base

    Public Module anitGraf
        ''' <summary>
        ''' Disegna gli strati da esterno (sinistra) a interno con i colori di categoria, dentro i
        ''' margini dati, nel riquadro pic oppure, con largh e alt, in un'immagine di quella misura
        ''' salvata in sFile (JPEG). Con n > 0 gli strati sono numerati a partire da n.
        ''' </summary>
        Public Sub grafico(ByRef pic As System.Windows.Forms.PictureBox, ByRef parete As clsParete, ByVal bSx As Single, ByVal bDx As Single, ByVal bSopra As Single, ByVal bSotto As Single, Optional ByVal sFile As String = "", Optional ByVal largh As Integer = 0, Optional ByVal alt As Integer = 0, Optional ByVal n As Integer = 0)
            Dim w As Integer = largh, h As Integer = alt
            If pic IsNot Nothing AndAlso largh <= 0 Then
                w = pic.Width : h = pic.Height
            End If
            Dim b As New Bitmap(w, h)
            Dim g As Graphics = Graphics.FromImage(b)
            Dim fnt As New Font("MS Sans Serif", 8)
            Dim sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            Dim tot As Double = 0
            For Each m As clsMateriale In parete.materiali
                tot += m.spess
            Next
            g.FillRectangle(Brushes.White, 0, 0, w, h)
            Dim x As Single = bSx, lx As Single, ly As Single = h - bSopra - bSotto
            For i As Integer = 0 To parete.materiali.Count - 1
                With parete.materiali(i)
                    lx = CSng(.spess * (w - bSx - bDx) / tot)
                    Dim c As Color = EvsaLin.colore(.cat)
                    Dim br As Brush
                    If .bUte = 1 Then
                        br = New Drawing2D.HatchBrush(Drawing2D.HatchStyle.BackwardDiagonal, Color.Black, c)
                    Else
                        br = New SolidBrush(c)
                    End If
                    g.FillRectangle(br, x, bSopra, lx, ly)
                    g.DrawRectangle(Pens.Black, x, bSopra, lx, ly)
                    If n > 0 Then g.DrawString((n + i).ToString, fnt, Brushes.Black, New RectangleF(x, bSopra, lx, ly), sf)
                    br.Dispose()
                    x += lx
                End With
            Next
            g.Flush()
            g.Dispose()
            fnt.Dispose()
            If sFile <> "" Then b.Save(sFile, Imaging.ImageFormat.Jpeg)
            If pic IsNot Nothing Then pic.Image = b
        End Sub
    End Module

End Namespace
