' Stand-in for MigraDoc 1.x RtfRendering: writes the document's paragraphs, tables (merges kept),
' images, headers and footers as an RTF file, with the formatting the layout uses.
Imports System.Text
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Tables
Imports MigraDoc.Rendering

Namespace Global.MigraDoc.RtfRendering
    Public Class RtfDocumentRenderer
        Private mDoc As Document, sb As New StringBuilder, mColori As New List(Of Integer)

        ''' <summary>
        ''' The workingDirectory argument is ignored in this stub, whereas MigraDoc uses it as the
        ''' base for relative paths such as image file names.
        ''' </summary>
        Public Sub Render(doc As Document, file As String, workingDirectory As String)
            mDoc = doc
            Dim ps = doc.DefaultPageSetup, larg = Impaginatore.PW - ps.LeftMargin.Point - Unit.FromCentimeter(2.5).Point, pari As Boolean
            For Each s As Section In doc.Sections
                If sb.Length > 0 Then sb.Append("\sect")
                sb.Append("\sectd ")
                Dim oe = s.PageSetup.OddAndEvenPagesHeaderFooter
                pari = pari Or oe
                For Each t In {"Headers", "Footers"}
                    Dim hf = s.F(t)
                    If hf Is Nothing Then Continue For
                    For Each k In {"Primary", "EvenPage"}
                        Dim o = hf.F(k)
                        If o Is Nothing OrElse (k = "EvenPage" AndAlso Not oe) Then Continue For
                        sb.Append("{\" & t.Substring(0, 6).ToLower & If(oe, If(k = "Primary", "r", "l"), "") & " ")
                        Contenuto(o, Fmt.Unisci(Fmt.Stile(doc, t.Substring(0, 6)), o.F("Format")), larg, False)
                        sb.Append("}")
                    Next
                Next
                Contenuto(s, Fmt.Stile(doc, "Normal"), larg, False)
            Next
            ' The font table holds only Arial, so every run is written in Arial whatever its
            ' Font.Name, unlike MigraDoc, which lists the fonts the document uses.
            Dim testa As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Arial;}}{\colortbl;")
            For Each c In mColori
                Dim d = System.Drawing.Color.FromArgb(c)
                testa.Append("\red" & d.R & "\green" & d.G & "\blue" & d.B & ";")
            Next
            ' Paper size is fixed at A4 and the right margin at 1417 twips, and the other margins
            ' come only from the default page setup, once for the whole file, while MigraDoc
            ' writes page size and margins from each section's page setup.
            testa.Append("}\paperw11906\paperh16838\margl" & Tw(ps.LeftMargin.Point) & "\margr1417\margt" & Tw(ps.TopMargin.Point) & "\margb" & Tw(ps.BottomMargin.Point) & If(pari, "\facingp", "") & vbCrLf)
            System.IO.File.WriteAllText(file, testa.ToString & sb.ToString & "}", Encoding.ASCII)
        End Sub

        Private Shared Function Tw(pt As Double) As String
            Return CInt(pt * 20).ToString
        End Function

        Private Function Col(argb As Integer) As Integer
            If Not mColori.Contains(argb) Then mColori.Add(argb)
            Return mColori.IndexOf(argb) + 1
        End Function

        Private Sub Contenuto(o As DocumentObject, f As DocumentObject, larg As Double, cella As Boolean)
            Dim n = 0
            For Each e In o.Elementi
                n += 1
                If TypeOf e Is Table Then
                    Tabella(DirectCast(e, Table), f)
                    Continue For
                End If
                Dim ff = f
                sb.Append("\pard" & If(cella, "\intbl", ""))
                If TypeOf e Is Paragraph Then
                    Dim p = DirectCast(e, Paragraph), st = p.G(Of String)("Style")
                    If st IsNot Nothing Then ff = Fmt.Stile(mDoc, st, ff)
                    ff = Fmt.Unisci(ff, p.F("Format"))
                End If
                sb.Append({"\ql", "\qc", "\qr", "\qj"}(ff.G(Of ParagraphAlignment)("Alignment")))
                sb.Append("\sb" & Tw(ff.G(Of Unit)("SpaceBefore").Point) & "\sa" & Tw(ff.G(Of Unit)("SpaceAfter").Point))
                If ff.Valori.ContainsKey("Shading.Color") Then sb.Append("\cbpat" & Col(Fmt.Colore(ff, "Shading.Color", System.Drawing.Color.White)))
                sb.Append(" ")
                Testo(If(TypeOf e Is Image, {e}, DirectCast(e, DocumentObject).Elementi), ff, larg)
                sb.AppendLine(If(cella AndAlso n = o.Elementi.Count, "\cell", "\par"))
            Next
            If cella AndAlso n = 0 Then sb.AppendLine("\pard\intbl\cell")
        End Sub

        Private Sub Testo(el As IEnumerable, f As DocumentObject, larg As Double)
            For Each e In el
                If TypeOf e Is FormattedText Then
                    Testo(DirectCast(e, DocumentObject).Elementi, Fmt.Unisci(f, DirectCast(e, DocumentObject)), larg)
                ElseIf TypeOf e Is Hyperlink Then
                    sb.Append("{\field{\*\fldinst HYPERLINK """ & DirectCast(e, Hyperlink).G(Of String)("Name") & """}{\fldrslt ")
                    Testo(DirectCast(e, DocumentObject).Elementi, f, larg)
                    sb.Append("}}")
                ElseIf TypeOf e Is LineBreak Then
                    sb.Append("\line ")
                ElseIf TypeOf e Is Image Then
                    Dim b = Fmt.Dati(DirectCast(e, Image).G(Of String)("Name"))
                    If b Is Nothing Then Continue For
                    Dim sz = Fmt.Misura(b, larg)
                    sb.Append("{\pict" & If(b(0) = &H89, "\pngblip", "\jpegblip") & "\picwgoal" & Tw(sz.Width) & "\pichgoal" & Tw(sz.Height) & " ")
                    sb.Append(BitConverter.ToString(b).Replace("-", "")).Append("}")
                Else
                    sb.Append("{\plain\fs" & CInt(f.G(Of Unit)("Font.Size", 10).Point * 2) & "\cf" & Col(Fmt.Colore(f, "Font.Color", System.Drawing.Color.Black)))
                    Dim st = Fmt.Stile(f)
                    sb.Append(If(st And 1, "\b", "") & If(st And 2, "\i", "") & If(st And 4, "\ul", "") & If(f.G(Of Boolean)("Font.Subscript"), "\sub", "") & " ")
                    If TypeOf e Is PageField Then
                        sb.Append("{\field{\*\fldinst PAGE}{\fldrslt 1}}}")
                        Continue For
                    End If
                    For Each ch In Caratteri.Simbolo(CStr(e), f.G(Of String)("Font.Name"))
                        Dim u = AscW(ch)
                        If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                            sb.Append("\" & ch)
                        ElseIf u > 127 OrElse u < 32 Then
                            sb.Append("\u" & If(u > 32767, u - 65536, u) & "?")
                        Else
                            sb.Append(ch)
                        End If
                    Next
                    sb.Append("}")
                End If
            Next
        End Sub

        Private Sub Tabella(t As Table, f As DocumentObject)
            Dim cols = t.Columns.Elementi.Cast(Of Column).ToList, nc = cols.Count, xc(nc) As Double
            For c = 0 To nc - 1
                xc(c + 1) = xc(c) + cols(c).G(Of Unit)("Width").Point
            Next
            Dim sotto(nc - 1) As Integer, orig(nc - 1) As Cell
            For Each r As Row In t.Rows
                sb.Append("\trowd\trgaph68\trleft0")
                If r.Valori.ContainsKey("Height") Then sb.Append("\trrh" & Tw(r.Height.Point))
                Dim celle As New List(Of KeyValuePair(Of Cell, Integer)), c = 0
                While c < nc
                    Dim ce = If(sotto(c) > 0, orig(c), r.Cells(c)), mr = Math.Min(ce.MergeRight, nc - 1 - c)
                    If sotto(c) > 0 Then
                        sb.Append("\clvmrg")
                        sotto(c) -= 1
                        celle.Add(New KeyValuePair(Of Cell, Integer)(Nothing, 0))
                    Else
                        If ce.MergeDown > 0 Then sb.Append("\clvmgf") : sotto(c) = ce.MergeDown : orig(c) = ce
                        celle.Add(New KeyValuePair(Of Cell, Integer)(ce, c))
                    End If
                    Dim va = Fmt.Primo("VerticalAlignment", ce, r, t.F("Rows"))
                    If va IsNot Nothing Then sb.Append({"\clvertalt", "\clvertalc", "\clvertalb"}(CType([Enum].Parse(GetType(VerticalAlignment), va.ToString), Integer)))
                    Dim ombra = Fmt.Primo("Color", ce.F("Shading"), r.F("Shading"), cols(c).F("Shading"), t.F("Shading"))
                    If ombra IsNot Nothing Then sb.Append("\clcbpat" & Col(DirectCast(ombra, Color).Argb))
                    Dim bo = Fmt.Unisci(Fmt.Unisci(Fmt.Unisci(Fmt.Unisci(Nothing, t.F("Borders")), cols(c).F("Borders")), r.F("Borders")), ce.F("Borders"))
                    For Each lato In {"Top", "Left", "Bottom", "Right"}
                        Dim sw = If(Fmt.Primo(lato & ".Width", bo), Fmt.Primo("Width", bo)), sc = If(Fmt.Primo(lato & ".Color", bo), Fmt.Primo("Color", bo))
                        If sw IsNot Nothing AndAlso DirectCast(sw, Unit).Point > 0 Then sb.Append("\clbrdr" & LCase(lato(0)) & "\brdrs\brdrw" & Tw(DirectCast(sw, Unit).Point) & If(sc Is Nothing, "", "\brdrcf" & Col(DirectCast(sc, Color).Argb)))
                    Next
                    c += mr + 1
                    sb.Append("\cellx" & Tw(xc(c)))
                End While
                sb.AppendLine()
                For Each kv In celle
                    If kv.Key Is Nothing Then sb.AppendLine("\pard\intbl\cell") : Continue For
                    Dim fc = f
                    For Each o As DocumentObject In {t, cols(kv.Value), r, kv.Key}
                        fc = Fmt.Unisci(fc, o.F("Format"))
                    Next
                    Contenuto(kv.Key, fc, xc(Math.Min(nc, kv.Value + kv.Key.MergeRight + 1)) - xc(kv.Value), True)
                Next
                sb.AppendLine("\row")
            Next
            sb.Append("\pard")
        End Sub
    End Class
End Namespace
