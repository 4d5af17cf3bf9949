' Stand-in for Microsoft Publisher (ProgId Publisher.Application), a host program that this machine
' lacks: opens a publication and gives the readable text in its bytes as one text box on one page.
Imports System.Runtime.InteropServices

Namespace OfficeStandIns
    <ProgId("Publisher.Application")>
    Public Class PublisherApplication
        Public ReadOnly Property ActiveWindow As New PublisherWindow
        Public ReadOnly Property ActiveDocument As New PublisherDocument

        Public Sub Open(ByVal Filename As String, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal AddToRecentFiles As Object = Nothing, Optional ByVal SaveChanges As Object = Nothing)
            ActiveDocument.Pages = New OfficeCollection(Of Page)
            ActiveDocument.Pages.Add(New Page(1))
            ActiveDocument.Pages(1).Shapes.Add(New Shape(New OfficeFile(Filename).PlainText))
        End Sub

        ''' <summary>Closes nothing: the object stays usable, as the program reuses it after Quit.</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class PublisherWindow
        Public Property Visible As Boolean
    End Class

    Public Class PublisherDocument
        Public Property Pages As New OfficeCollection(Of Page)
    End Class
End Namespace
