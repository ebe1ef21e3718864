' Stand-in for MigraDoc 1.x (MigraDoc.DocumentObjectModel, .Tables, .IO): the document model the
' report code builds, stored as given. Every object keeps the properties set on it by name (child
' objects under their property name), so DdlWriter writes them out and DdlReader reads them back.
Imports System.Text
Imports System.Globalization

Namespace Global.MigraDoc.DocumentObjectModel

    Public Class DocumentObject
        Implements IEnumerable
        Friend ReadOnly Valori As New Dictionary(Of String, Object)
        Friend ReadOnly Elementi As New List(Of Object)

        Friend Function G(Of T)(k As String, Optional d As T = Nothing) As T
            Dim v As Object = Nothing
            If Not Valori.TryGetValue(k, v) Then Return d
            If Not TypeOf v Is T AndAlso GetType(T).IsEnum Then v = [Enum].Parse(GetType(T), v.ToString)
            Return DirectCast(v, T)
        End Function

        Friend Function C(Of T As {DocumentObject, New})(k As String) As T
            If Not Valori.ContainsKey(k) Then Valori(k) = New T
            Return DirectCast(Valori(k), T)
        End Function

        Friend Function F(k As String) As DocumentObject
            Dim v As Object = Nothing
            Valori.TryGetValue(k, v)
            Return TryCast(v, DocumentObject)
        End Function

        Friend Function Aggiungi(Of T)(o As T) As T
            Elementi.Add(o)
            Return o
        End Function

        Friend Function Copia() As DocumentObject
            Dim c As New DocumentObject
            IO.DdlReader.Leggi(IO.DdlWriter.WriteToString(Me), c)
            Return DirectCast(c.Elementi(0), DocumentObject)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Elementi.GetEnumerator()
        End Function
    End Class

    Public Structure Unit
        Public Point As Double
        Public Shared Function FromPoint(v As Double) As Unit
            Return New Unit With {.Point = v}
        End Function
        Public Shared Function FromCentimeter(v As Double) As Unit
            Return FromPoint(v * 72 / 2.54)
        End Function
        Public Shared Function FromMillimeter(v As Double) As Unit
            Return FromPoint(v * 7.2 / 2.54)
        End Function
        Public Shared Widening Operator CType(v As Double) As Unit
            Return FromPoint(v)
        End Operator
        Public Shared Widening Operator CType(s As String) As Unit
            Dim v As Double = Val(s)
            Select Case LCase(Trim(s)).TrimStart("0123456789.-+ ".ToCharArray())
                Case "cm" : Return FromCentimeter(v)
                Case "mm" : Return FromMillimeter(v)
                Case "in" : Return FromPoint(v * 72)
            End Select
            Return FromPoint(v)
        End Operator
        ''' <summary>
        ''' Always written in points, whatever unit the value was built from; MigraDoc's Unit keeps
        ''' its unit and writes, for example, 2.5cm.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Point.ToString("R", CultureInfo.InvariantCulture) & "pt"
        End Function
    End Structure

    Public Structure Color
        Public Argb As Integer
        ''' <summary>
        ''' Converts to RGB at once and keeps no CMYK components, whereas MigraDoc's Color stores
        ''' them and reports IsCmyk.
        ''' </summary>
        Public Shared Function FromCmyk(c As Double, m As Double, y As Double, k As Double) As Color
            Dim f = Function(v As Double) CInt(255 * (1 - v / 100) * (1 - k / 100))
            Return New Color With {.Argb = System.Drawing.Color.FromArgb(f(c), f(m), f(y)).ToArgb}
        End Function
        Public Overrides Function ToString() As String
            Return "#" & Argb.ToString("X8")
        End Function
    End Structure

    Public NotInheritable Class Colors
        Private Shared Function Da(c As System.Drawing.Color) As Color
            Return New Color With {.Argb = c.ToArgb}
        End Function
        Public Shared ReadOnly Black As Color = Da(System.Drawing.Color.Black)
        Public Shared ReadOnly White As Color = Da(System.Drawing.Color.White)
        Public Shared ReadOnly Red As Color = Da(System.Drawing.Color.Red)
        Public Shared ReadOnly Green As Color = Da(System.Drawing.Color.Green)
        Public Shared ReadOnly Blue As Color = Da(System.Drawing.Color.Blue)
        Public Shared ReadOnly LightGray As Color = Da(System.Drawing.Color.LightGray)
        Public Shared ReadOnly LightGreen As Color = Da(System.Drawing.Color.LightGreen)
        Public Shared ReadOnly LightYellow As Color = Da(System.Drawing.Color.LightYellow)
        Public Shared ReadOnly LightCyan As Color = Da(System.Drawing.Color.LightCyan)
    End Class

    Public Enum ParagraphAlignment
        Left
        Center
        Right
        Justify
    End Enum
    Public Enum TabAlignment
        Left
        Center
        Right
    End Enum
    ''' <summary>
    ''' Only three flags here; MigraDoc's TextFormat also has NotBold, NotItalic and NoUnderline.
    ''' </summary>
    <Flags> Public Enum TextFormat
        Bold = 1
        Italic = 2
        Underline = 4
    End Enum
    Public Enum HyperlinkType
        Local
        Web
        File
    End Enum

    Public Class Font
        Inherits DocumentObject
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property Name As String
            Get
                Return G(Of String)("Name")
            End Get
            Set(v As String)
                Valori("Name") = v
            End Set
        End Property
        Public Property Size As Unit
            Get
                Return G(Of Unit)("Size")
            End Get
            Set(v As Unit)
                Valori("Size") = v
            End Set
        End Property
        Public Property Bold As Boolean
            Get
                Return G(Of Boolean)("Bold")
            End Get
            Set(v As Boolean)
                Valori("Bold") = v
            End Set
        End Property
        Public Property Italic As Boolean
            Get
                Return G(Of Boolean)("Italic")
            End Get
            Set(v As Boolean)
                Valori("Italic") = v
            End Set
        End Property
        Public Property Color As Color
            Get
                Return G(Of Color)("Color")
            End Get
            Set(v As Color)
                Valori("Color") = v
            End Set
        End Property
    End Class

    Public Class Shading
        Inherits DocumentObject
        Public Property Color As Color
            Get
                Return G(Of Color)("Color")
            End Get
            Set(v As Color)
                Valori("Color") = v
            End Set
        End Property
    End Class

    Public Class Border
        Inherits DocumentObject
        Public Property Width As Unit
            Get
                Return G(Of Unit)("Width")
            End Get
            Set(v As Unit)
                Valori("Width") = v
            End Set
        End Property
        Public Property Color As Color
            Get
                Return G(Of Color)("Color")
            End Get
            Set(v As Color)
                Valori("Color") = v
            End Set
        End Property
    End Class

    Public Class Borders
        Inherits Border
        Public ReadOnly Property Top As Border
            Get
                Return C(Of Border)("Top")
            End Get
        End Property
        Public ReadOnly Property Bottom As Border
            Get
                Return C(Of Border)("Bottom")
            End Get
        End Property
    End Class

    Public Class TabStop
        Inherits DocumentObject
    End Class

    Public Class ParagraphFormat
        Inherits DocumentObject
        Public Property Alignment As ParagraphAlignment
            Get
                Return G(Of ParagraphAlignment)("Alignment")
            End Get
            Set(v As ParagraphAlignment)
                Valori("Alignment") = v
            End Set
        End Property
        Public Property SpaceBefore As Unit
            Get
                Return G(Of Unit)("SpaceBefore")
            End Get
            Set(v As Unit)
                Valori("SpaceBefore") = v
            End Set
        End Property
        Public Property SpaceAfter As Unit
            Get
                Return G(Of Unit)("SpaceAfter")
            End Get
            Set(v As Unit)
                Valori("SpaceAfter") = v
            End Set
        End Property
        Public ReadOnly Property Font As Font
            Get
                Return C(Of Font)("Font")
            End Get
        End Property
        Public ReadOnly Property Shading As Shading
            Get
                Return C(Of Shading)("Shading")
            End Get
        End Property
        Public Sub AddTabStop(position As Unit, alignment As TabAlignment)
            Dim t = Aggiungi(New TabStop)
            t.Valori("Position") = position
            t.Valori("Alignment") = alignment
        End Sub
    End Class

    Public Class Style
        Inherits DocumentObject
        Public ReadOnly Property Font As Font
            Get
                Return ParagraphFormat.Font
            End Get
        End Property
        Public ReadOnly Property ParagraphFormat As ParagraphFormat
            Get
                Return C(Of ParagraphFormat)("ParagraphFormat")
            End Get
        End Property
    End Class

    Public Class Styles
        Inherits DocumentObject
        ''' <summary>
        ''' An unknown name adds a new style here, while MigraDoc's Styles returns null for it;
        ''' MigraDoc also starts with built-in styles, which this stub does not create.
        ''' </summary>
        Default Public ReadOnly Property Item(name As String) As Style
            Get
                For Each s As Style In Elementi
                    If s.G(Of String)("Name") = name Then Return s
                Next
                Dim n = Aggiungi(New Style)
                n.Valori("Name") = name
                Return n
            End Get
        End Property
    End Class

    Public Class PageSetup
        Inherits DocumentObject
        Public Property LeftMargin As Unit
            Get
                Return G(Of Unit)("LeftMargin", "2.5cm")
            End Get
            Set(v As Unit)
                Valori("LeftMargin") = v
            End Set
        End Property
        Public Property TopMargin As Unit
            Get
                Return G(Of Unit)("TopMargin", "2.5cm")
            End Get
            Set(v As Unit)
                Valori("TopMargin") = v
            End Set
        End Property
        Public Property BottomMargin As Unit
            Get
                Return G(Of Unit)("BottomMargin", "2.5cm")
            End Get
            Set(v As Unit)
                Valori("BottomMargin") = v
            End Set
        End Property
        Public Property OddAndEvenPagesHeaderFooter As Boolean
            Get
                Return G(Of Boolean)("OddAndEvenPagesHeaderFooter")
            End Get
            Set(v As Boolean)
                Valori("OddAndEvenPagesHeaderFooter") = v
            End Set
        End Property
    End Class

    Public Class Image
        Inherits DocumentObject
    End Class
    Public Class LineBreak
        Inherits DocumentObject
    End Class
    Public Class PageField
        Inherits DocumentObject
    End Class

    Public Class FormattedText
        Inherits DocumentObject
        Public ReadOnly Property Font As Font
            Get
                Return C(Of Font)("Font")
            End Get
        End Property
        Public Property Subscript As Boolean
            Get
                Return Font.G(Of Boolean)("Subscript")
            End Get
            Set(v As Boolean)
                Font.Valori("Subscript") = v
            End Set
        End Property
        Friend Sub Formato(f As TextFormat)
            If f And TextFormat.Bold Then Font.Bold = True
            If f And TextFormat.Italic Then Font.Italic = True
            ' Underline is stored as a Boolean, whereas in MigraDoc Font.Underline is an Underline
            ' value, set to Single for this flag.
            If f And TextFormat.Underline Then Font.Valori("Underline") = True
        End Sub
    End Class

    Public Class Hyperlink
        Inherits DocumentObject
        Public Function AddFormattedText(text As String, format As TextFormat) As FormattedText
            Dim t = Aggiungi(New FormattedText)
            t.Elementi.Add(text)
            t.Formato(format)
            Return t
        End Function
    End Class

    Public Class Paragraph
        Inherits DocumentObject
        Public ReadOnly Property Format As ParagraphFormat
            Get
                Return C(Of ParagraphFormat)("Format")
            End Get
        End Property
        ''' <summary>
        ''' Returns nothing, while MigraDoc's AddText returns the added Text object.
        ''' </summary>
        Public Sub AddText(text As String)
            Elementi.Add(text)
        End Sub
        Public Function AddFormattedText(text As String) As FormattedText
            Dim t = Aggiungi(New FormattedText)
            t.Elementi.Add(text)
            Return t
        End Function
        Public Function AddFormattedText(text As String, format As TextFormat) As FormattedText
            Dim t = AddFormattedText(text)
            t.Formato(format)
            Return t
        End Function
        Public Function AddFormattedText(text As String, font As Font) As FormattedText
            Dim t = AddFormattedText(text)
            For Each kv In font.Valori
                t.Font.Valori(kv.Key) = kv.Value
            Next
            Return t
        End Function
        ''' <summary>
        ''' This and AddPageField return nothing, while MigraDoc's versions return the object they
        ''' add.
        ''' </summary>
        Public Sub AddLineBreak()
            Elementi.Add(New LineBreak)
        End Sub
        Public Sub AddPageField()
            Elementi.Add(New PageField)
        End Sub
        Public Function AddImage(fileName As String) As Image
            Return Aggiungi(Nuova(fileName))
        End Function
        Public Function AddHyperlink(name As String, type As HyperlinkType) As Hyperlink
            Dim h = Aggiungi(New Hyperlink)
            h.Valori("Name") = name
            h.Valori("Type") = type
            Return h
        End Function
        Friend Shared Function Nuova(fileName As String) As Image
            Dim i As New Image
            i.Valori("Name") = fileName
            Return i
        End Function
    End Class

    ' Sections, headers/footers and cells hold paragraphs, tables and images.
    Public Class Contenitore
        Inherits DocumentObject
        Public Function AddParagraph() As Paragraph
            Return Aggiungi(New Paragraph)
        End Function
        Public Function AddParagraph(text As String) As Paragraph
            Dim p = AddParagraph()
            If text <> "" Then p.AddText(text)
            Return p
        End Function
        Public Function AddParagraph(text As String, style As String) As Paragraph
            Dim p = AddParagraph(text)
            p.Valori("Style") = style
            Return p
        End Function
        Public Function AddImage(fileName As String) As Image
            Return Aggiungi(Paragraph.Nuova(fileName))
        End Function
        Public Sub Add(table As Tables.Table)
            Elementi.Add(table)
        End Sub
        Public Sub Add(paragraph As Paragraph)
            Elementi.Add(paragraph)
        End Sub
    End Class

    Public Class HeaderFooter
        Inherits Contenitore
        Public ReadOnly Property Format As ParagraphFormat
            Get
                Return C(Of ParagraphFormat)("Format")
            End Get
        End Property
    End Class

    Public Class HeadersFooters
        Inherits DocumentObject
        Public ReadOnly Property Primary As HeaderFooter
            Get
                Return C(Of HeaderFooter)("Primary")
            End Get
        End Property
        Public ReadOnly Property EvenPage As HeaderFooter
            Get
                Return C(Of HeaderFooter)("EvenPage")
            End Get
        End Property
    End Class

    Public Class Section
        Inherits Contenitore
        Public Function AddTable() As Tables.Table
            Return Aggiungi(New Tables.Table)
        End Function
        Public ReadOnly Property Headers As HeadersFooters
            Get
                Return C(Of HeadersFooters)("Headers")
            End Get
        End Property
        Public ReadOnly Property Footers As HeadersFooters
            Get
                Return C(Of HeadersFooters)("Footers")
            End Get
        End Property
        Public ReadOnly Property PageSetup As PageSetup
            Get
                Return C(Of PageSetup)("PageSetup")
            End Get
        End Property
    End Class

    Public Class Sections
        Inherits DocumentObject
    End Class

    Public Class Document
        Inherits DocumentObject
        Public ReadOnly Property Sections As Sections
            Get
                Return C(Of Sections)("Sections")
            End Get
        End Property
        Public ReadOnly Property Styles As Styles
            Get
                Return C(Of Styles)("Styles")
            End Get
        End Property
        Public ReadOnly Property DefaultPageSetup As PageSetup
            Get
                Return C(Of PageSetup)("DefaultPageSetup")
            End Get
        End Property
        Public Property UseCmykColor As Boolean
            Get
                Return G(Of Boolean)("UseCmykColor")
            End Get
            Set(v As Boolean)
                Valori("UseCmykColor") = v
            End Set
        End Property
        Public Function AddSection() As Section
            Return Sections.Aggiungi(New Section)
        End Function
        Public ReadOnly Property LastSection As Section
            Get
                Return DirectCast(Sections.Elementi.LastOrDefault, Section)
            End Get
        End Property
    End Class
End Namespace

Namespace Global.MigraDoc.DocumentObjectModel.Tables

    Public Enum VerticalAlignment
        Top
        Center
        Bottom
    End Enum

    ' Table, column, row and cell share the formatting the code sets on them.
    Public Class Formattato
        Inherits Contenitore
        Public ReadOnly Property Format As ParagraphFormat
            Get
                Return C(Of ParagraphFormat)("Format")
            End Get
        End Property
        Public ReadOnly Property Shading As Shading
            Get
                Return C(Of Shading)("Shading")
            End Get
        End Property
        Public ReadOnly Property Borders As Borders
            Get
                Return C(Of Borders)("Borders")
            End Get
        End Property
        Public Property VerticalAlignment As VerticalAlignment
            Get
                Return G(Of VerticalAlignment)("VerticalAlignment")
            End Get
            Set(v As VerticalAlignment)
                Valori("VerticalAlignment") = v
            End Set
        End Property
    End Class

    Public Class Column
        Inherits Formattato
    End Class

    Public Class Cell
        Inherits Formattato
        Public Property MergeDown As Integer
            Get
                Return G(Of Integer)("MergeDown")
            End Get
            Set(v As Integer)
                Valori("MergeDown") = v
            End Set
        End Property
        Public Property MergeRight As Integer
            Get
                Return G(Of Integer)("MergeRight")
            End Get
            Set(v As Integer)
                Valori("MergeRight") = v
            End Set
        End Property
    End Class

    Public Class Cells
        Inherits DocumentObject
        Default Public ReadOnly Property Item(i As Integer) As Cell
            Get
                Return DirectCast(Elementi(i), Cell)
            End Get
        End Property
    End Class

    Public Class Row
        Inherits Formattato
        Public ReadOnly Property Cells As Cells
            Get
                Return C(Of Cells)("Cells")
            End Get
        End Property
        Default Public ReadOnly Property Item(i As Integer) As Cell
            Get
                Return Cells(i)
            End Get
        End Property
        Public Property Height As Unit
            Get
                Return G(Of Unit)("Height")
            End Get
            Set(v As Unit)
                Valori("Height") = v
            End Set
        End Property
    End Class

    Public Class Columns
        Inherits DocumentObject
        Default Public ReadOnly Property Item(i As Integer) As Column
            Get
                Return DirectCast(Elementi(i), Column)
            End Get
        End Property
    End Class

    Public Class Rows
        Inherits Formattato
        Default Public ReadOnly Property Item(i As Integer) As Row
            Get
                Return DirectCast(Elementi(i), Row)
            End Get
        End Property
    End Class

    Public Class Table
        Inherits Formattato
        Public ReadOnly Property Columns As Columns
            Get
                Return C(Of Columns)("Columns")
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return C(Of Rows)("Rows")
            End Get
        End Property
        Public Property TopPadding As Unit
            Get
                Return G(Of Unit)("TopPadding")
            End Get
            Set(v As Unit)
                Valori("TopPadding") = v
            End Set
        End Property
        Public Property BottomPadding As Unit
            Get
                Return G(Of Unit)("BottomPadding")
            End Get
            Set(v As Unit)
                Valori("BottomPadding") = v
            End Set
        End Property
        Public Function AddColumn(width As Unit) As Column
            Dim c = Columns.Aggiungi(New Column)
            c.Valori("Width") = width
            Return c
        End Function
        Public Function AddRow() As Row
            Dim r = Rows.Aggiungi(New Row)
            For Each x In Columns.Elementi
                r.Cells.Elementi.Add(New Cell)
            Next
            Return r
        End Function
        Public Function Clone() As Table
            Return DirectCast(Copia(), Table)
        End Function
    End Class
End Namespace

Namespace Global.MigraDoc.DocumentObjectModel.IO

    ' Writes \Type[Prop = value, Child.Prop = value]{ "text" \Type... \.Child{...} }.
    Public Class DdlWriter
        ''' <summary>
        ''' The text is not MigraDoc DDL: type names keep their class casing, text is quoted and
        ''' child objects appear as \.Name blocks, in the form this file's DdlReader parses.
        ''' </summary>
        Public Shared Function WriteToString(doc As DocumentObject) As String
            Dim sb As New StringBuilder
            Scrivi(sb, doc, doc.GetType.Name, "")
            Return sb.ToString
        End Function

        Private Shared Sub Scrivi(sb As StringBuilder, o As DocumentObject, nome As String, rientro As String)
            Dim attr As New List(Of String), figli As New List(Of KeyValuePair(Of String, DocumentObject))
            Attributi(o, "", attr, figli)
            sb.Append(rientro).Append("\").Append(nome)
            If attr.Count > 0 Then sb.Append("[").Append(String.Join(", ", attr)).Append("]")
            If figli.Count + o.Elementi.Count = 0 Then sb.AppendLine() : Return
            sb.AppendLine(" {")
            For Each f In figli
                Scrivi(sb, f.Value, "." & f.Key, rientro & "  ")
            Next
            For Each e In o.Elementi
                If TypeOf e Is String Then
                    sb.Append(rientro).Append("  ").AppendLine(Testo(e))
                Else
                    Scrivi(sb, DirectCast(e, DocumentObject), e.GetType.Name, rientro & "  ")
                End If
            Next
            sb.Append(rientro).AppendLine("}")
        End Sub

        Private Shared Sub Attributi(o As DocumentObject, pref As String, attr As List(Of String), figli As List(Of KeyValuePair(Of String, DocumentObject)))
            For Each kv In o.Valori
                Dim d = TryCast(kv.Value, DocumentObject)
                If d Is Nothing Then
                    attr.Add(pref & kv.Key & " = " & Testo(kv.Value))
                ElseIf d.Elementi.Count > 0 Then
                    figli.Add(New KeyValuePair(Of String, DocumentObject)(pref & kv.Key, d))
                Else
                    Attributi(d, pref & kv.Key & ".", attr, figli)
                End If
            Next
        End Sub

        Private Shared Function Testo(v As Object) As String
            If TypeOf v Is String Then Return """" & CStr(v).Replace("""", """""") & """"
            If TypeOf v Is Boolean Then Return LCase(v.ToString)
            Return v.ToString
        End Function
    End Class

    ''' <summary>
    ''' Friend here, while MigraDoc's DdlReader and its DocumentFromString are public.
    ''' </summary>
    Friend Class DdlReader
        Private s As String, p As Integer

        Friend Shared Function DocumentFromString(ddl As String) As Document
            Dim c As New DocumentObject
            Leggi(ddl, c)
            Return DirectCast(c.Elementi(0), Document)
        End Function

        Friend Shared Sub Leggi(ddl As String, dentro As DocumentObject)
            Dim r As New DdlReader With {.s = ddl}
            r.Elemento(dentro)
        End Sub

        Private Sub Spazi()
            While p < s.Length AndAlso Char.IsWhiteSpace(s(p))
                p += 1
            End While
        End Sub

        Private Function Nome() As String
            Dim i = p
            While p < s.Length AndAlso (Char.IsLetterOrDigit(s(p)) OrElse s(p) = "."c)
                p += 1
            End While
            Return s.Substring(i, p - i)
        End Function

        Private Function Stringa() As String
            Dim sb As New StringBuilder
            p += 1
            Do
                If s(p) = """"c Then
                    If p + 1 < s.Length AndAlso s(p + 1) = """"c Then p += 1 Else Exit Do
                End If
                sb.Append(s(p))
                p += 1
            Loop
            p += 1
            Return sb.ToString
        End Function

        Private Shared Function Segui(o As Object, percorso As String()) As DocumentObject
            For Each n In percorso
                o = CallByName(o, n, CallType.Get)
            Next
            Return DirectCast(o, DocumentObject)
        End Function

        Private Sub Elemento(padre As DocumentObject)
            p += 1
            Dim n = Nome(), o As DocumentObject
            If n.StartsWith(".") Then
                o = Segui(padre, n.Substring(1).Split("."c))
            Else
                Dim asm = GetType(DocumentObject).Assembly
                Dim t = If(asm.GetType("MigraDoc.DocumentObjectModel." & n), asm.GetType("MigraDoc.DocumentObjectModel.Tables." & n))
                o = DirectCast(Activator.CreateInstance(t), DocumentObject)
                padre.Elementi.Add(o)
            End If
            Spazi()
            If p < s.Length AndAlso s(p) = "["c Then
                Do
                    p += 1
                    Spazi()
                    Dim parti = Nome().Split("."c)
                    Spazi()
                    p += 1
                    Spazi()
                    Segui(o, parti.Take(parti.Length - 1).ToArray).Valori(parti.Last) = Valore()
                    Spazi()
                Loop While s(p) = ","c
                p += 1
                Spazi()
            End If
            If p < s.Length AndAlso s(p) = "{"c Then
                p += 1
                Spazi()
                While s(p) <> "}"c
                    If s(p) = """"c Then o.Elementi.Add(Stringa()) Else Elemento(o)
                    Spazi()
                End While
                p += 1
            End If
        End Sub

        Private Function Valore() As Object
            If s(p) = """"c Then Return Stringa()
            Dim i = p
            While s(p) <> ","c AndAlso s(p) <> "]"c
                p += 1
            End While
            Dim v = s.Substring(i, p - i).Trim
            If v = "true" OrElse v = "false" Then Return v = "true"
            If v.StartsWith("#") Then Return New Color With {.Argb = Integer.Parse(v.Substring(1), NumberStyles.HexNumber)}
            If v.EndsWith("pt") Then Return Unit.FromPoint(Double.Parse(v.Substring(0, v.Length - 2), CultureInfo.InvariantCulture))
            Dim n As Integer
            If Integer.TryParse(v, n) Then Return n
            Return New Parola With {.N = v}
        End Function

        ' An enumeration value read back by name.
        Private Class Parola
            Friend N As String
            Public Overrides Function ToString() As String
                Return N
            End Function
        End Class
    End Class
End Namespace
