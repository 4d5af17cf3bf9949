' Stand-in for Microsoft Word (ProgId Word.Application), a host program that this machine lacks:
' opens a document and gives its main text, comments, footnotes, endnotes, headers, footers and
' text boxes through Word's own member names.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace OfficeStandIns
    <ProgId("Word.Application")>
    Public Class WordApplication
        Public Property Visible As Boolean
        ''' <summary>
        ''' The value is fixed in this stub, whereas Word reports the version that is installed.
        ''' </summary>
        Public ReadOnly Property Version As String = "16.0"
        Public ReadOnly Property Documents As New WordDocuments

        Public ReadOnly Property Windows As OfficeCollection(Of WordDocument)
            Get
                ' This gives the opened documents, not Window objects, unlike Word's Windows
                ' collection.
                Return Documents.Opened
            End Get
        End Property

        Public ReadOnly Property ActiveDocument As WordDocument
            Get
                Return Documents.Opened(Documents.Opened.Count)
            End Get
        End Property

        ''' <summary>Closes nothing: the object stays usable, as the program reuses it after Quit.</summary>
        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class WordDocuments
        Friend ReadOnly Opened As New OfficeCollection(Of WordDocument)

        Public Function Open(ByVal FileName As String, Optional ByVal ConfirmConversions As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing,
                             Optional ByVal AddToRecentFiles As Object = Nothing, Optional ByVal PasswordDocument As Object = Nothing,
                             Optional ByVal PasswordTemplate As Object = Nothing, Optional ByVal Revert As Object = Nothing,
                             Optional ByVal WritePasswordDocument As Object = Nothing, Optional ByVal WritePasswordTemplate As Object = Nothing,
                             Optional ByVal Format As Object = Nothing, Optional ByVal Encoding As Object = Nothing, Optional ByVal OpenAndRepair As Object = Nothing) As WordDocument
            ' Only FileName is used here; passwords, Format, Encoding and every other argument are
            ' ignored, unlike Word.
            Dim document As New WordDocument(New OfficeFile(FileName))
            Opened.Add(document)
            Return document
        End Function

        Public Function OpenNoRepairDialog(ByVal FileName As String, Optional ByVal ConfirmConversions As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing,
                             Optional ByVal AddToRecentFiles As Object = Nothing, Optional ByVal PasswordDocument As Object = Nothing,
                             Optional ByVal PasswordTemplate As Object = Nothing, Optional ByVal Revert As Object = Nothing,
                             Optional ByVal WritePasswordDocument As Object = Nothing, Optional ByVal WritePasswordTemplate As Object = Nothing,
                             Optional ByVal Format As Object = Nothing, Optional ByVal Encoding As Object = Nothing, Optional ByVal OpenAndRepair As Object = Nothing) As WordDocument
            Return Open(FileName)
        End Function
    End Class

    Public Class WordDocument
        Public Property ShowGrammaticalErrors As Boolean
        Public Property ShowSpellingErrors As Boolean
        Public ReadOnly Property Content As TextRange
        Public ReadOnly Property Comments As New OfficeCollection(Of TextRange)
        Public ReadOnly Property Footnotes As New OfficeCollection(Of TextRange)
        Public ReadOnly Property Endnotes As New OfficeCollection(Of TextRange)
        Public ReadOnly Property Sections As New OfficeCollection(Of WordSection)
        Public ReadOnly Property Shapes As New OfficeCollection(Of Shape)

        Friend Sub New(ByVal file As OfficeFile)
            ' This stub always makes one section that holds every header and footer the document
            ' links to, whereas Word has a Section per section break, each with exactly three
            ' Headers and three Footers.
            Dim section As New WordSection
            Sections.Add(section)
            If Not file.IsPackage Then
                Content = New TextRange(file.PlainText)
                Return
            End If
            Dim body = Regex.Replace(file.Part("word/document.xml"), "<mc:Fallback>.*?</mc:Fallback>", "", RegexOptions.Singleline)
            For Each box In OfficeFile.Elements(body, "w:txbxContent")
                Shapes.Add(New Shape(Text(box)))
            Next
            Content = New TextRange(Text(Regex.Replace(body, "<w:txbxContent>.*?</w:txbxContent>", "", RegexOptions.Singleline)))
            Fill(Comments, file.Part("word/comments.xml"), "w:comment")
            Fill(Footnotes, file.Part("word/footnotes.xml"), "w:footnote")
            Fill(Endnotes, file.Part("word/endnotes.xml"), "w:endnote")
            For Each target In file.Targets("word/document.xml").Values
                If Regex.IsMatch(target, "^word/header\d*\.xml$") Then section.Headers.Add(New TextRange(Text(file.Part(target))))
                If Regex.IsMatch(target, "^word/footer\d*\.xml$") Then section.Footers.Add(New TextRange(Text(file.Part(target))))
            Next
        End Sub

        Private Shared Sub Fill(ByVal stories As OfficeCollection(Of TextRange), ByVal xml As String, ByVal tag As String)
            For Each story In OfficeFile.Elements(xml, tag)
                stories.Add(New TextRange(Text(story)))
            Next
        End Sub

        Private Shared Function Text(ByVal xml As String) As String
            Return OfficeFile.TextOf(xml, "w:t", "w:p")
        End Function
    End Class

    Public Class WordSection
        Public ReadOnly Property Headers As New OfficeCollection(Of TextRange)
        Public ReadOnly Property Footers As New OfficeCollection(Of TextRange)
    End Class
End Namespace
