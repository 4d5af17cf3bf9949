' Stand-in for Microsoft PowerPoint (ProgId PowerPoint.Application), a host program that this
' machine lacks: opens a presentation and gives its slides and masters with their text shapes and
' tables.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace OfficeStandIns
    <ProgId("PowerPoint.Application")>
    Public Class PowerPointApplication
        Public ReadOnly Property Presentations As New PowerPointPresentations

        ''' <summary>Closes nothing: the object stays usable, as the program reuses it after Quit.</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class PowerPointPresentations
        Public Function Open(ByVal FileName As String, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Untitled As Object = Nothing, Optional ByVal WithWindow As Object = Nothing) As Presentation
            Return New Presentation(New OfficeFile(FileName))
        End Function
    End Class

    Public Class Presentation
        Public ReadOnly Property Slides As New OfficeCollection(Of Page)
        Public ReadOnly Property SlideMaster As New Page(0)
        Public ReadOnly Property NotesMaster As New Page(0)
        Public ReadOnly Property HandoutMaster As New Page(0)
        Public ReadOnly Property HasTitleMaster As Boolean = False

        Friend Sub New(ByVal file As OfficeFile)
            If Not file.IsPackage Then
                Slides.Add(New Page(1))
                Slides(1).Shapes.Add(New Shape(file.PlainText))
                Return
            End If
            Dim slideParts = file.Targets("ppt/presentation.xml")
            For Each slide As Match In Regex.Matches(file.Part("ppt/presentation.xml"), "<p:sldId\b[^>]*>")
                Slides.Add(New Page(Slides.Count + 1))
                Slides(Slides.Count).AddShapes(file.Part(slideParts(OfficeFile.Attribute(slide.Value, "r:id"))))
            Next
            SlideMaster.AddShapes(file.Part("ppt/slideMasters/slideMaster1.xml"))
            NotesMaster.AddShapes(file.Part("ppt/notesMasters/notesMaster1.xml"))
            HandoutMaster.AddShapes(file.Part("ppt/handoutMasters/handoutMaster1.xml"))
        End Sub
    End Class
End Namespace
