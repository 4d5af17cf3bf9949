' Stand-in for the PDFBox library (org.pdfbox), which is not served here: the members that the
' program calls, handing the reading of the PDF on to PdfPig.
Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.DocumentLayoutAnalysis.TextExtractor

Namespace org.pdfbox.pdmodel
    Public Class PDDocument
        Friend ReadOnly Document As PdfDocument

        Private Sub New(ByVal document As PdfDocument)
            Me.Document = document
        End Sub

        Public Shared Function load(ByVal fileName As String) As PDDocument
            Return New PDDocument(PdfDocument.Open(fileName))
        End Function

        Public Function getNumberOfPages() As Integer
            Return Document.NumberOfPages
        End Function

        Public Sub close()
            Document.Dispose()
        End Sub
    End Class
End Namespace

Namespace org.pdfbox.util
    Public Class PDFTextStripper
        Private startPage As Integer = 1
        Private endPage As Integer = Integer.MaxValue

        Public Sub setStartPage(ByVal page As Integer)
            startPage = page
        End Sub

        Public Sub setEndPage(ByVal page As Integer)
            endPage = page
        End Sub

        ''' <summary>The text of the pages from the start page to the end page, both included, counted from 1.</summary>
        Public Function getText(ByVal doc As org.pdfbox.pdmodel.PDDocument) As String
            Dim text As New System.Text.StringBuilder
            For page = Math.Max(startPage, 1) To Math.Min(endPage, doc.getNumberOfPages())
                text.AppendLine(ContentOrderTextExtractor.GetText(doc.Document.GetPage(page)))
            Next
            Return text.ToString()
        End Function
    End Class
End Namespace
