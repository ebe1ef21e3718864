' Stand-in for MigraDoc 1.x rendering (MigraDoc.Rendering, .Forms, .Printing).
Imports MigraDoc.DocumentObjectModel

Namespace Global.MigraDoc.Rendering
    Public Class FormattedDocument
        Public ReadOnly Property PageCount As Integer
    End Class
    Public Class DocumentRenderer
        Public ReadOnly Property FormattedDocument As FormattedDocument
    End Class
    Public Class PdfDocumentRenderer
        Public Sub New(unicode As Boolean, embedding As PdfSharp.Pdf.PdfFontEmbedding)
        End Sub
        Public Property Document As Document
        Public ReadOnly Property PdfDocument As PdfSharp.Pdf.PdfDocument
        Public Sub RenderDocument()
        End Sub
    End Class
End Namespace

Namespace Global.MigraDoc.Rendering.Forms
    Public Enum Zoom
        BestFit
        FullPage
    End Enum
    Public Class DocumentPreview
        Inherits UserControl
        Public Property Ddl As String
        Public ReadOnly Property Document As Document
        Public ReadOnly Property Renderer As DocumentRenderer
        Public Property Zoom As Zoom
        Public Property Page As Integer
        Public Sub FirstPage()
        End Sub
        Public Sub LastPage()
        End Sub
        Public Sub NextPage()
        End Sub
        Public Sub PrevPage()
        End Sub
    End Class
End Namespace

Namespace Global.MigraDoc.Rendering.Printing
    Public Class MigraDocPrintDocument
        Inherits System.Drawing.Printing.PrintDocument
        Public Property Renderer As DocumentRenderer
        Public Property SelectedPage As Integer
    End Class
End Namespace

Namespace Global.MigraDoc.RtfRendering
    Public Class RtfDocumentRenderer
        Public Sub Render(doc As Document, file As String, workingDirectory As String)
        End Sub
    End Class
End Namespace
