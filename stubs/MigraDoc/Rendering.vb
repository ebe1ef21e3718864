' Stand-in for MigraDoc 1.x rendering (MigraDoc.Rendering, .Forms, .Printing): lays a document out
' once into A4 pages of drawing steps (text measured with PDFsharp 6 over Debian's DejaVu fonts),
' which the preview and the printout draw with System.Drawing and PdfDocumentRenderer with PDFsharp.
Imports System.IO
Imports System.Drawing.Printing
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Tables
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace Global.MigraDoc.Rendering

    ' One drawing step in points from the page's top left: T text (Y = baseline), R filled
    ' rectangle, L line from (X, Y) to (X + W, Y + H), I image file.
    Friend Class Op
        Friend K As Char, X, Y, W, H, Dimen As Double, S As String, B As Byte(), Stile, Argb As Integer
        Friend Function Sposta(dx As Double, dy As Double) As Op
            Dim o = DirectCast(MemberwiseClone(), Op)
            o.X += dx : o.Y += dy
            Return o
        End Function
    End Class

    Friend Class Blocco
        Friend H As Double, Ops As New List(Of Op)
        Friend Sub Metti(dest As List(Of Op), dx As Double, dy As Double)
            For Each o In Ops
                dest.Add(o.Sposta(dx, dy))
            Next
        End Sub
    End Class

    ' Every font name is served by DejaVu Sans; Symbol text is turned into its Greek letters.
    Friend Class Caratteri
        Implements IFontResolver
        Private Shared mMisura As XGraphics
        Private Shared ReadOnly mFont As New Dictionary(Of String, XFont)

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo("DejaVuSans" & If(bold Or italic, "-", "") & If(bold, "Bold", "") & If(italic, "Oblique", ""))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes("/usr/share/fonts/truetype/dejavu/" & faceName & ".ttf")
        End Function

        Friend Shared Function XF(dimen As Double, stile As Integer, Optional opz As XPdfFontOptions = Nothing) As XFont
            SyncLock mFont
                If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New Caratteri
                If opz IsNot Nothing Then Return New XFont("DejaVu Sans", dimen, CType(stile, XFontStyleEx), opz)
                Dim k = dimen & "|" & stile
                If Not mFont.ContainsKey(k) Then mFont(k) = New XFont("DejaVu Sans", dimen, CType(stile, XFontStyleEx))
                Return mFont(k)
            End SyncLock
        End Function

        Friend Shared Function Larghezza(s As String, dimen As Double, stile As Integer) As Double
            Dim f = XF(dimen, stile)
            SyncLock mFont
                If mMisura Is Nothing Then mMisura = XGraphics.CreateMeasureContext(New XSize(2000, 2000), XGraphicsUnit.Point, XPageDirection.Downwards, Nothing)
                Return mMisura.MeasureString(s, f).Width
            End SyncLock
        End Function

        Friend Shared Function Simbolo(s As String, nome As String) As String
            If nome <> "Symbol" Then Return s
            Dim r = s.ToCharArray
            For i = 0 To r.Length - 1
                If r(i) >= "A"c AndAlso r(i) <= "Z"c Then r(i) = "ΑΒΧΔΕΦΓΗΙϑΚΛΜΝΟΠΘΡΣΤΥςΩΞΨΖ"(AscW(r(i)) - 65)
                If r(i) >= "a"c AndAlso r(i) <= "z"c Then r(i) = "αβχδεφγηιϕκλμνοπθρστυϖωξψζ"(AscW(r(i)) - 97)
            Next
            Return New String(r)
        End Function
    End Class

    ' Formatting in force: the set properties of styles and formats, later ones winning, by path.
    Friend Class Fmt
        Friend Shared Function Unisci(base As DocumentObject, o As DocumentObject) As DocumentObject
            Dim d As New DocumentObject
            If base IsNot Nothing Then
                For Each kv In base.Valori
                    d.Valori(kv.Key) = kv.Value
                Next
            End If
            Piatto(o, "", d)
            Return d
        End Function

        Private Shared Sub Piatto(o As DocumentObject, pref As String, d As DocumentObject)
            If o Is Nothing Then Return
            For Each kv In o.Valori
                If TypeOf kv.Value Is DocumentObject Then
                    Piatto(DirectCast(kv.Value, DocumentObject), pref & kv.Key & ".", d)
                Else
                    d.Valori(pref & kv.Key) = kv.Value
                End If
            Next
        End Sub

        Friend Shared Function Stile(doc As Document, nome As String, Optional base As DocumentObject = Nothing) As DocumentObject
            ' Any style other than Normal is laid straight over Normal, not over its BaseStyle
            ' chain as in MigraDoc.
            If base Is Nothing AndAlso nome <> "Normal" Then base = Stile(doc, "Normal")
            Dim st = doc.F("Styles")
            If st IsNot Nothing Then
                For Each s As Style In st.Elementi
                    If s.G(Of String)("Name") = nome Then Return Unisci(base, s.F("ParagraphFormat"))
                Next
            End If
            Return Unisci(base, Nothing)
        End Function

        Friend Shared Function Stile(f As DocumentObject) As Integer
            Return If(f.G(Of Boolean)("Font.Bold"), 1, 0) Or If(f.G(Of Boolean)("Font.Italic"), 2, 0) Or If(f.G(Of Boolean)("Font.Underline"), 4, 0)
        End Function

        Friend Shared Function Dimen(f As DocumentObject) As Double
            Dim d = f.G(Of Unit)("Font.Size", 10).Point
            ' Superscript is not read here, so such text keeps full size on the baseline. MigraDoc
            ' shrinks and raises it.
            Return If(f.G(Of Boolean)("Font.Subscript"), d * 0.66, d)
        End Function

        Friend Shared Function Colore(f As DocumentObject, k As String, d As System.Drawing.Color) As Integer
            Return f.G(Of Color)(k, New Color With {.Argb = d.ToArgb}).Argb
        End Function

        Friend Shared Function Primo(k As String, ParamArray o() As DocumentObject) As Object
            For Each x In o
                If x IsNot Nothing AndAlso x.Valori.ContainsKey(k) Then Return x.Valori(k)
            Next
            Return Nothing
        End Function

        Private Declare Function open Lib "libc" (p As String, f As Integer) As Integer
        Private Declare Function read Lib "libc" (fd As Integer, b As Byte(), n As IntPtr) As IntPtr
        Private Declare Function close Lib "libc" (fd As Integer) As Integer

        ' The image file's bytes, read as written or with / for \; else through libc, as under
        ' MONO_IOMAP managed IO turns \ into / while Image.Save writes the name as given.
        ' Nothing when no image can be read.
        Friend Shared Function Dati(p As String) As Byte()
            For Each q In {p, p.Replace("\", "/"), Nothing}
                Try
                    Dim b = If(q Is Nothing, Nativo(p), System.IO.File.ReadAllBytes(q))
                    Immagine(b).Dispose()
                    Return b
                Catch
                End Try
            Next
            Return Nothing
        End Function

        Private Shared Function Nativo(p As String) As Byte()
            Dim fd = open(p, 0), ms As New MemoryStream, buf(65535) As Byte, n As Integer
            If fd < 0 Then Return Nothing
            Do
                n = read(fd, buf, New IntPtr(buf.Length)).ToInt32
                If n > 0 Then ms.Write(buf, 0, n)
            Loop While n > 0
            close(fd)
            Return ms.ToArray
        End Function

        Friend Shared Function Immagine(b As Byte()) As System.Drawing.Image
            Return System.Drawing.Image.FromStream(New MemoryStream(b))
        End Function

        ' Image size in points at the file's resolution, narrowed to the width available.
        Friend Shared Function Misura(p As Byte(), larg As Double) As SizeF
            If p Is Nothing Then Return SizeF.Empty
            Using im = Immagine(p)
                Dim rx = If(im.HorizontalResolution > 1, im.HorizontalResolution, 96), ry = If(im.VerticalResolution > 1, im.VerticalResolution, 96)
                Dim w = im.Width * 72 / rx, h = im.Height * 72 / ry
                If w > larg Then h = h * larg / w : w = larg
                Return New SizeF(CSng(w), CSng(h))
            End Using
        End Function
    End Class

    Friend Class Impaginatore
        ''' <summary>
        ''' HF stands in for every HeaderDistance and FooterDistance, and PAD for every cell's left
        ''' and right padding. MigraDoc reads these from PageSetup and from the table's LeftPadding
        ''' and RightPadding.
        ''' </summary>
        Friend Const PW = 595.28, PH = 841.89, HF = 35.43, PAD = 3.4
        Private ReadOnly mDoc As Document
        Friend ReadOnly Pagine As New List(Of List(Of Op))
        Private mPag As Integer

        Private Class Pezzo
            Friend S As String, Img As Byte(), W, Sp, Dimen, Asc, Disc, Giu As Double, Stile, Argb As Integer, ACapo As Boolean
        End Class

        Friend Sub New(doc As Document)
            mDoc = doc
            ' Every section is laid out with the default PageSetup's left margin and a fixed right
            ' margin. MigraDoc takes each section's own PageSetup, its RightMargin included.
            Dim ps = doc.DefaultPageSetup, sx = ps.LeftMargin.Point, larg = PW - sx - Unit.FromCentimeter(2.5).Point
            Dim normale = Fmt.Stile(doc, "Normal"), sezioni As New List(Of Section)
            For Each s As Section In doc.Sections
                ' The body keeps clear of a header or footer taller than its margin.
                Dim alto = Math.Max(ps.TopMargin.Point, HF + Altezza(s, "Headers", larg))
                Dim basso = Math.Min(PH - ps.BottomMargin.Point, PH - HF - Altezza(s, "Footers", larg))
                Pagine.Add(New List(Of Op)) : sezioni.Add(s)
                Dim y = alto
                For Each e In s.Elementi
                    For Each u In Unita(e, normale, larg)
                        If y + u.H > basso AndAlso y > alto Then
                            Pagine.Add(New List(Of Op)) : sezioni.Add(s)
                            y = alto
                        End If
                        u.Metti(Pagine.Last, sx, y)
                        y += u.H
                    Next
                Next
            Next
            If Pagine.Count = 0 Then Pagine.Add(New List(Of Op))
            For i = 0 To sezioni.Count - 1
                mPag = i + 1
                Dim pari = sezioni(i).PageSetup.OddAndEvenPagesHeaderFooter AndAlso mPag Mod 2 = 0
                Testata(sezioni(i), "Headers", pari, larg).Metti(Pagine(i), sx, HF)
                Dim b = Testata(sezioni(i), "Footers", pari, larg)
                b.Metti(Pagine(i), sx, PH - HF - b.H)
            Next
        End Sub

        Private Function Testata(s As Section, t As String, pari As Boolean, larg As Double) As Blocco
            Dim o = s.F(t)
            ' Only the Primary and EvenPage headers and footers are used. MigraDoc also shows
            ' FirstPage on a section's first page when DifferentFirstPageHeaderFooter is set.
            If o IsNot Nothing Then o = o.F(If(pari, "EvenPage", "Primary"))
            If o Is Nothing Then Return New Blocco
            Return Contenuto(o, Fmt.Unisci(Fmt.Stile(mDoc, t.Substring(0, 6)), o.F("Format")), larg)
        End Function

        Private Function Altezza(s As Section, t As String, larg As Double) As Double
            Return Math.Max(Testata(s, t, False, larg).H, If(s.PageSetup.OddAndEvenPagesHeaderFooter, Testata(s, t, True, larg).H, 0))
        End Function

        ' Paragraphs, tables and images of a section, header, footer or cell, each as blocks
        ' that a page break may fall between.
        Private Function Unita(e As Object, f As DocumentObject, larg As Double) As List(Of Blocco)
            If TypeOf e Is Table Then Return Tabella(DirectCast(e, Table), f)
            Dim r As New List(Of Blocco)
            If TypeOf e Is Paragraph Then
                Dim p = DirectCast(e, Paragraph), st = p.G(Of String)("Style")
                If st IsNot Nothing Then f = Fmt.Stile(mDoc, st, f)
                Return Righe(p, Fmt.Unisci(f, p.F("Format")), larg)
            End If
            If TypeOf e Is Image Then
                ' Width, Height and scaling set on the Image are not read here, and the size comes
                ' only from Fmt.Misura. MigraDoc applies those settings.
                Dim b As New Blocco, fi = Fmt.Dati(DirectCast(e, Image).G(Of String)("Name")), sz = Fmt.Misura(fi, larg)
                b.H = sz.Height
                ' When the file cannot be read, the block stays empty and has no height. MigraDoc
                ' draws an image-not-found placeholder instead.
                If fi IsNot Nothing Then b.Ops.Add(New Op With {.K = "I"c, .B = fi, .W = sz.Width, .H = sz.Height})
                r.Add(b)
            End If
            ' Any other element, a PageBreak among them, gives no block here. So it takes no space
            ' and does not start a new page as it would in MigraDoc.
            Return r
        End Function

        Private Function Contenuto(o As DocumentObject, f As DocumentObject, larg As Double) As Blocco
            Dim b As New Blocco
            For Each e In o.Elementi
                For Each u In Unita(e, f, larg)
                    u.Metti(b.Ops, 0, b.H)
                    b.H += u.H
                Next
            Next
            Return b
        End Function

        Private Sub Pezzi(el As IEnumerable, f As DocumentObject, l As List(Of Pezzo), ByRef spazio As Boolean, larg As Double)
            For Each e In el
                If TypeOf e Is FormattedText Then
                    Pezzi(DirectCast(e, DocumentObject).Elementi, Fmt.Unisci(f, DirectCast(e, DocumentObject)), l, spazio, larg)
                ElseIf TypeOf e Is Hyperlink Then
                    ' A Hyperlink's text is laid out as plain text, and the PDF gets no link
                    ' annotation, unlike MigraDoc.
                    Pezzi(DirectCast(e, DocumentObject).Elementi, f, l, spazio, larg)
                ElseIf TypeOf e Is LineBreak Then
                    Dim p = Nuovo("", f, False)
                    p.ACapo = True
                    l.Add(p)
                ElseIf TypeOf e Is Image Then
                    Dim fi = Fmt.Dati(DirectCast(e, Image).G(Of String)("Name")), sz = Fmt.Misura(fi, larg)
                    l.Add(New Pezzo With {.Img = fi, .W = sz.Width, .Asc = sz.Height, .Sp = If(spazio, 3, 0)})
                    spazio = False
                Else
                    Dim s = If(TypeOf e Is PageField, mPag.ToString, CStr(e))
                    s = Caratteri.Simbolo(s, f.G(Of String)("Font.Name"))
                    Dim parole = s.Split(" "c)
                    For i = 0 To parole.Length - 1
                        If i > 0 Then spazio = True
                        If parole(i) <> "" Then l.Add(Nuovo(parole(i), f, spazio)) : spazio = False
                    Next
                End If
            Next
        End Sub

        Private Function Nuovo(s As String, f As DocumentObject, spazio As Boolean) As Pezzo
            Dim p As New Pezzo With {.S = s, .Dimen = Fmt.Dimen(f), .Stile = Fmt.Stile(f), .Argb = Fmt.Colore(f, "Font.Color", System.Drawing.Color.Black)}
            Dim xf = Caratteri.XF(p.Dimen, p.Stile), m = xf.Metrics
            p.W = Caratteri.Larghezza(s, p.Dimen, p.Stile)
            If spazio Then p.Sp = Caratteri.Larghezza(" ", p.Dimen, p.Stile)
            p.Asc = m.Ascent * p.Dimen / m.UnitsPerEm
            p.Disc = xf.GetHeight - p.Asc
            If f.G(Of Boolean)("Font.Subscript") Then p.Giu = p.Dimen * 0.3
            Return p
        End Function

        Private Function Righe(par As Paragraph, f As DocumentObject, larg As Double) As List(Of Blocco)
            Dim l As New List(Of Pezzo), sp As Boolean
            Pezzi(par.Elementi, f, l, sp, larg)
            Dim linee As New List(Of List(Of Pezzo)) From {New List(Of Pezzo)}, x As Double
            For Each p In l
                Dim r = linee.Last
                If r.Count > 0 AndAlso x + p.Sp + p.W > larg AndAlso Not r.Last.ACapo Then r = New List(Of Pezzo) : linee.Add(r) : x = 0
                If r.Count = 0 Then p.Sp = 0
                r.Add(p)
                x += p.Sp + p.W
                If p.ACapo Then linee.Add(New List(Of Pezzo)) : x = 0
            Next
            Dim vuoto = Nuovo("", f, False), allin = f.G(Of ParagraphAlignment)("Alignment")
            Dim ombra = Fmt.Primo("Shading.Color", f), ris As New List(Of Blocco)
            For n = 0 To linee.Count - 1
                Dim r = linee(n), b As New Blocco, asc = vuoto.Asc, disc = vuoto.Disc, w As Double
                If r.Count > 0 Then asc = r.Max(Function(p) p.Asc) : disc = r.Max(Function(p) p.Disc + p.Giu)
                w = r.Sum(Function(p) p.Sp + p.W)
                Dim sopra = If(n = 0, f.G(Of Unit)("SpaceBefore").Point, 0), sotto = If(n = linee.Count - 1, f.G(Of Unit)("SpaceAfter").Point, 0)
                ' Line height comes from the font alone. LineSpacing, LeftIndent, RightIndent and
                ' FirstLineIndent are not read, though MigraDoc applies them.
                b.H = sopra + asc + disc + sotto
                If ombra IsNot Nothing Then b.Ops.Add(New Op With {.K = "R"c, .Y = sopra, .W = larg, .H = asc + disc, .Argb = DirectCast(ombra, Color).Argb})
                x = If(allin = ParagraphAlignment.Center, (larg - w) / 2, If(allin = ParagraphAlignment.Right, larg - w, 0))
                Dim extra As Double = 0, spazi = r.Where(Function(p) p.Sp > 0).Count
                If allin = ParagraphAlignment.Justify AndAlso n < linee.Count - 1 AndAlso spazi > 0 AndAlso Not r.Last.ACapo Then extra = (larg - w) / spazi
                For Each p In r
                    x += p.Sp + If(p.Sp > 0, extra, 0)
                    If p.Img IsNot Nothing Then
                        b.Ops.Add(New Op With {.K = "I"c, .B = p.Img, .X = x, .Y = sopra + asc - p.Asc, .W = p.W, .H = p.Asc})
                    ElseIf p.S <> "" Then
                        b.Ops.Add(New Op With {.K = "T"c, .S = p.S, .X = x, .Y = sopra + asc + p.Giu, .Dimen = p.Dimen, .Stile = p.Stile, .Argb = p.Argb})
                    End If
                    x += p.W
                Next
                ris.Add(b)
            Next
            ' Widow control: no first or last line alone on a page.
            If ris.Count > 1 Then Lega(ris, 0)
            ' These joins are made even when WidowControl is false. KeepTogether and KeepWithNext
            ' are not read, although MigraDoc honours all three.
            If ris.Count > 1 Then Lega(ris, ris.Count - 2)
            Return ris
        End Function

        Private Shared Sub Lega(l As List(Of Blocco), i As Integer)
            l(i + 1).Metti(l(i).Ops, 0, l(i).H)
            l(i).H += l(i + 1).H
            l.RemoveAt(i + 1)
        End Sub

        ' One block per group of rows held together by downward merges.
        Private Function Tabella(t As Table, f As DocumentObject) As List(Of Blocco)
            Dim cols = t.Columns.Elementi.Cast(Of Column).ToList, righe = t.Rows.Elementi.Cast(Of Row).ToList
            Dim nc = cols.Count, nr = righe.Count, xc(nc) As Double
            For c = 0 To nc - 1
                xc(c + 1) = xc(c) + cols(c).G(Of Unit)("Width").Point
            Next
            Dim tp = t.TopPadding.Point, bp = t.BottomPadding.Point, alt(nr - 1) As Double, fine(nr - 1) As Integer
            Dim coperta(nr - 1, nc - 1) As Boolean, contenuti As New Dictionary(Of Cell, Blocco)
            For r = 0 To nr - 1
                alt(r) = righe(r).Height.Point
                fine(r) = r
                For c = 0 To Math.Min(nc, righe(r).Cells.Elementi.Count) - 1
                    If coperta(r, c) Then Continue For
                    Dim ce = righe(r).Cells(c), md = Math.Min(ce.MergeDown, nr - 1 - r), mr = Math.Min(ce.MergeRight, nc - 1 - c)
                    For i = r To r + md
                        For j = c To c + mr
                            coperta(i, j) = True
                        Next
                    Next
                    fine(r) = Math.Max(fine(r), r + md)
                    Dim fc = f
                    For Each o As DocumentObject In {t, cols(c), righe(r), ce}
                        fc = Fmt.Unisci(fc, o.F("Format"))
                    Next
                    Dim b = Contenuto(ce, fc, xc(c + mr + 1) - xc(c) - 2 * PAD)
                    contenuti(ce) = b
                    If md = 0 Then alt(r) = Math.Max(alt(r), b.H + tp + bp)
                Next
            Next
            For r = 0 To nr - 1
                For c = 0 To Math.Min(nc, righe(r).Cells.Elementi.Count) - 1
                    Dim ce = righe(r).Cells(c), md = Math.Min(ce.MergeDown, nr - 1 - r), h As Double = 0
                    If md = 0 OrElse Not contenuti.ContainsKey(ce) Then Continue For
                    For i = r To r + md
                        h += alt(i)
                    Next
                    alt(r + md) += Math.Max(0, contenuti(ce).H + tp + bp - h)
                Next
            Next
            Dim ris As New List(Of Blocco), g = 0
            While g < nr
                Dim e = fine(g), k = g
                While k <= e
                    e = Math.Max(e, fine(k)) : k += 1
                End While
                Dim b As New Blocco, y0 As Double = 0
                For r = g To e
                    For c = 0 To nc - 1
                        If r >= righe.Count OrElse c >= righe(r).Cells.Elementi.Count Then Continue For
                        Dim ce = righe(r).Cells(c), blk As Blocco = Nothing
                        If Not contenuti.TryGetValue(ce, blk) Then Continue For
                        Dim h As Double = 0, mr = Math.Min(ce.MergeRight, nc - 1 - c)
                        For i = r To Math.Min(ce.MergeDown + r, nr - 1)
                            h += alt(i)
                        Next
                        Cella(b.Ops, t, cols(c), righe(r), ce, blk, xc(c), y0, xc(c + mr + 1) - xc(c), h, tp, bp)
                    Next
                    y0 += alt(r)
                Next
                b.H = y0
                ris.Add(b)
                g = e + 1
            End While
            Return ris
        End Function

        Private Sub Cella(ops As List(Of Op), t As Table, co As Column, ri As Row, ce As Cell, blk As Blocco, x As Double, y As Double, w As Double, h As Double, tp As Double, bp As Double)
            Dim ombra = Fmt.Primo("Color", ce.F("Shading"), ri.F("Shading"), co.F("Shading"), t.F("Shading"))
            If ombra IsNot Nothing Then ops.Add(New Op With {.K = "R"c, .X = x, .Y = y, .W = w, .H = h, .Argb = DirectCast(ombra, Color).Argb})
            Dim va = Fmt.Primo("VerticalAlignment", ce, ri, t.F("Rows")), dy = tp
            If va IsNot Nothing Then
                Dim v = CType([Enum].Parse(GetType(VerticalAlignment), va.ToString), VerticalAlignment)
                If v = VerticalAlignment.Center Then dy = (h - blk.H) / 2
                If v = VerticalAlignment.Bottom Then dy = h - blk.H - bp
            End If
            blk.Metti(ops, x + PAD, y + dy)
            Dim bo = Fmt.Unisci(Fmt.Unisci(Fmt.Unisci(Fmt.Unisci(Nothing, t.F("Borders")), co.F("Borders")), ri.F("Borders")), ce.F("Borders"))
            For Each lato In {"Top", "Bottom", "Left", "Right"}
                Dim sw = Fmt.Primo(lato & ".Width", bo), sc = Fmt.Primo(lato & ".Color", bo)
                If sw Is Nothing Then sw = Fmt.Primo("Width", bo)
                If sc Is Nothing Then sc = Fmt.Primo("Color", bo)
                If sw Is Nothing OrElse DirectCast(sw, Unit).Point <= 0 Then Continue For
                Dim o As New Op With {.K = "L"c, .X = x, .Y = y, .Dimen = DirectCast(sw, Unit).Point, .Argb = If(sc Is Nothing, System.Drawing.Color.Black.ToArgb, DirectCast(sc, Color).Argb)}
                If lato = "Bottom" Then o.Y += h
                If lato = "Right" Then o.X += w
                If lato = "Top" OrElse lato = "Bottom" Then o.W = w Else o.H = h
                ops.Add(o)
            Next
        End Sub

        Friend Shared Sub Gdi(g As Graphics, ops As List(Of Op))
            For Each o In ops
                Dim c = System.Drawing.Color.FromArgb(o.Argb)
                Select Case o.K
                    Case "T"c
                        Using f As New System.Drawing.Font("DejaVu Sans", CSng(o.Dimen), CType(o.Stile, FontStyle), GraphicsUnit.World), b As New SolidBrush(c)
                            Dim asc = o.Dimen * f.FontFamily.GetCellAscent(f.Style) / f.FontFamily.GetEmHeight(f.Style)
                            g.DrawString(o.S, f, b, CSng(o.X), CSng(o.Y - asc), StringFormat.GenericTypographic)
                        End Using
                    Case "R"c
                        If o.W <= 0 OrElse o.H <= 0 Then Continue For
                        Using b As New SolidBrush(c)
                            g.FillRectangle(b, CSng(o.X), CSng(o.Y), CSng(o.W), CSng(o.H))
                        End Using
                    Case "L"c
                        Using p As New Pen(c, CSng(o.Dimen))
                            g.DrawLine(p, CSng(o.X), CSng(o.Y), CSng(o.X + o.W), CSng(o.Y + o.H))
                        End Using
                    Case "I"c
                        Using im = Fmt.Immagine(o.B)
                            g.DrawImage(im, CSng(o.X), CSng(o.Y), CSng(o.W), CSng(o.H))
                        End Using
                End Select
            Next
        End Sub

        ' opz(0) WinAnsi, opz(1) Unicode: text outside Latin-1 (Symbol's Greek) always takes Unicode.
        Friend Shared Sub Pdf(g As XGraphics, ops As List(Of Op), opz As XPdfFontOptions())
            For Each o In ops
                Dim c = XColor.FromArgb(o.Argb)
                Select Case o.K
                    Case "T"c : g.DrawString(o.S, Caratteri.XF(o.Dimen, o.Stile, opz(If(o.S.Any(Function(ch) AscW(ch) > 255), 1, 0))), New XSolidBrush(c), o.X, o.Y)
                    Case "R"c : g.DrawRectangle(New XSolidBrush(c), o.X, o.Y, o.W, o.H)
                    Case "L"c : g.DrawLine(New XPen(c, o.Dimen), o.X, o.Y, o.X + o.W, o.Y + o.H)
                    Case "I"c : g.DrawImage(XImage.FromStream(New MemoryStream(o.B)), o.X, o.Y, o.W, o.H)
                End Select
            Next
        End Sub
    End Class

    Public Class FormattedDocument
        Friend Pagine As List(Of List(Of Op))
        Public ReadOnly Property PageCount As Integer
            Get
                Return Pagine.Count
            End Get
        End Property
    End Class

    Public Class DocumentRenderer
        Friend ReadOnly Pagine As List(Of List(Of Op))
        Friend Sub New(doc As Document)
            Pagine = New Impaginatore(doc).Pagine
        End Sub
        Public ReadOnly Property FormattedDocument As FormattedDocument
            Get
                Return New FormattedDocument With {.Pagine = Pagine}
            End Get
        End Property
    End Class

    Public Class PdfDocumentRenderer
        Private ReadOnly mUnicode As Boolean, mIncorpora As PdfFontEmbedding
        Public Sub New(unicode As Boolean, embedding As PdfFontEmbedding)
            mUnicode = unicode
            mIncorpora = embedding
        End Sub
        Public Property Document As Document
        Public ReadOnly Property PdfDocument As New PdfDocument
        Public Sub RenderDocument()
            Dim uni As New XPdfFontOptions(PdfFontEncoding.Unicode, mIncorpora)
            Dim opz = {If(mUnicode, uni, New XPdfFontOptions(PdfFontEncoding.WinAnsi, mIncorpora)), uni}
            ' PDFsharp's deflate writes a wrong zlib checksum under Mono, so streams stay plain.
            PdfDocument.Options.NoCompression = True
            PdfDocument.Options.CompressContentStreams = False
            For Each ops In New DocumentRenderer(Document).Pagine
                Dim pg = PdfDocument.AddPage()
                ' Every page is A4 here whatever the PageSetup says. MigraDoc sizes each page from
                ' its section's PageWidth and PageHeight.
                pg.Width = XUnit.FromPoint(Impaginatore.PW)
                pg.Height = XUnit.FromPoint(Impaginatore.PH)
                Using g = XGraphics.FromPdfPage(pg)
                    Impaginatore.Pdf(g, ops, opz)
                End Using
            Next
        End Sub
    End Class
End Namespace

Namespace Global.MigraDoc.Rendering.Forms
    Public Enum Zoom
        BestFit
        FullPage
    End Enum

    ' Shows one page of the document: BestFit fills the width, FullPage the whole control.
    Public Class DocumentPreview
        Inherits UserControl
        Private mDdl As String, mDoc As Document, mRend As DocumentRenderer, mZoom As Zoom, mPag As Integer = 1

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            BackColor = SystemColors.AppWorkspace
        End Sub

        Public Property Ddl As String
            Get
                Return mDdl
            End Get
            Set(v As String)
                mDdl = v
                mDoc = DocumentObjectModel.IO.DdlReader.DocumentFromString(v)
                mRend = New DocumentRenderer(mDoc)
                Page = 1
            End Set
        End Property
        Public ReadOnly Property Document As Document
            Get
                Return mDoc
            End Get
        End Property
        Public ReadOnly Property Renderer As DocumentRenderer
            Get
                Return mRend
            End Get
        End Property
        Public Property Zoom As Zoom
            Get
                Return mZoom
            End Get
            Set(v As Zoom)
                mZoom = v
                Aggiorna()
            End Set
        End Property
        Public Property Page As Integer
            Get
                Return mPag
            End Get
            Set(v As Integer)
                mPag = Math.Max(1, Math.Min(v, If(mRend Is Nothing, 1, mRend.Pagine.Count)))
                Aggiorna()
            End Set
        End Property
        Public Sub FirstPage()
            Page = 1
        End Sub
        Public Sub LastPage()
            Page = Integer.MaxValue
        End Sub
        Public Sub NextPage()
            Page = mPag + 1
        End Sub
        Public Sub PrevPage()
            Page = mPag - 1
        End Sub

        Private Function Scala() As Single
            Dim w = ClientSize.Width - 20, h = ClientSize.Height - 20
            If mZoom = Zoom.BestFit Then Return CSng(Math.Max(0.05, (w - SystemInformation.VerticalScrollBarWidth) / Impaginatore.PW))
            Return CSng(Math.Max(0.05, Math.Min(w / Impaginatore.PW, h / Impaginatore.PH)))
        End Function

        Private Sub Aggiorna()
            Dim z = Scala()
            AutoScrollMinSize = New Size(CInt(Impaginatore.PW * z) + 20, CInt(Impaginatore.PH * z) + 20)
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Aggiorna()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mRend Is Nothing Then Return
            Dim z = Scala()
            e.Graphics.TranslateTransform(AutoScrollPosition.X + 10, AutoScrollPosition.Y + 10)
            e.Graphics.ScaleTransform(z, z)
            e.Graphics.FillRectangle(Brushes.White, 0, 0, CSng(Impaginatore.PW), CSng(Impaginatore.PH))
            Impaginatore.Gdi(e.Graphics, mRend.Pagine(mPag - 1))
        End Sub
    End Class
End Namespace

Namespace Global.MigraDoc.Rendering.Printing
    ' Prints the pages in the printer settings' range, or only SelectedPage when it is set.
    Public Class MigraDocPrintDocument
        Inherits PrintDocument
        Public Property Renderer As DocumentRenderer
        Public Property SelectedPage As Integer
        Private ReadOnly mCoda As New Queue(Of Integer)

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            mCoda.Clear()
            Dim n = Renderer.Pagine.Count, da = 1, a = n
            If SelectedPage > 0 Then
                da = SelectedPage : a = SelectedPage
            ElseIf PrinterSettings.PrintRange = PrintRange.SomePages Then
                da = Math.Max(1, PrinterSettings.FromPage) : a = Math.Min(n, PrinterSettings.ToPage)
            End If
            For i = da To a
                mCoda.Enqueue(i)
            Next
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If mCoda.Count > 0 Then
                e.Graphics.PageUnit = GraphicsUnit.Point
                e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX * 0.72F, -e.PageSettings.HardMarginY * 0.72F)
                Impaginatore.Gdi(e.Graphics, Renderer.Pagine(mCoda.Dequeue() - 1))
            End If
            e.HasMorePages = mCoda.Count > 0
        End Sub
    End Class
End Namespace
