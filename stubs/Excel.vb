' Stand-in for Microsoft Excel (ProgId Excel.Application), a host program that this machine lacks:
' opens a workbook and gives each worksheet's cells, saved as text, and its text boxes as shapes.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions

Namespace OfficeStandIns
    <ProgId("Excel.Application")>
    Public Class ExcelApplication
        Public Property IgnoreRemoteRequests As Boolean
        Public Property DisplayAlerts As Boolean
        Public Property Visible As Boolean
        Public Property UserControl As Boolean
        Public ReadOnly Property Workbooks As New ExcelWorkbooks

        Public ReadOnly Property ActiveWorkbook As ExcelWorkbook
            Get
                Return Workbooks.Active
            End Get
        End Property

        ''' <summary>The window of the open workbook; Nothing while none is open.</summary>
        Public ReadOnly Property ActiveWindow As Object
            Get
                ' This returns the workbook object itself, unlike Excel, whose ActiveWindow is a
                ' Window with its own members.
                Return Workbooks.Active
            End Get
        End Property

        Public ReadOnly Property Sheets As OfficeCollection(Of ExcelSheet)
            Get
                Return ActiveWorkbook.Sheets
            End Get
        End Property

        ''' <summary>Closes nothing: the object stays usable, as the program reuses it after Quit.</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class ExcelWorkbooks
        Friend Active As ExcelWorkbook

        ''' <summary>
        ''' Password and ReadOnly are ignored, and each call replaces the single open workbook;
        ''' Excel uses the password and keeps every opened workbook.
        ''' </summary>
        Public Function Open(ByVal Filename As String, Optional ByVal Password As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing) As ExcelWorkbook
            Active = New ExcelWorkbook(New OfficeFile(Filename))
            Return Active
        End Function
    End Class

    Public Class ExcelWorkbook
        Public ReadOnly Property Sheets As New OfficeCollection(Of ExcelSheet)

        Friend Sub New(ByVal file As OfficeFile)
            If Not file.IsPackage Then
                Sheets.Add(New ExcelSheet("Sheet1", file.PlainText))
                Return
            End If
            Dim sharedStrings = OfficeFile.Elements(file.Part("xl/sharedStrings.xml"), "si").Select(Function(s) OfficeFile.TextOf(s, "t", "si")).ToList()
            Dim sheetParts = file.Targets("xl/workbook.xml")
            For Each sheet As Match In Regex.Matches(file.Part("xl/workbook.xml"), "<sheet\b[^>]*>")
                Dim part = sheetParts(OfficeFile.Attribute(sheet.Value, "r:id"))
                Dim rows As New StringBuilder
                For Each row In OfficeFile.Elements(file.Part(part), "row")
                    For Each cell As Match In Regex.Matches(row, "<c\b([^>]*?)(?:/>|>(.*?)</c>)", RegexOptions.Singleline)
                        Dim value = Regex.Match(cell.Groups(2).Value, "<v>([^<]*)</v>").Groups(1).Value
                        Select Case OfficeFile.Attribute(cell.Groups(1).Value, "t")
                            Case "s" : value = sharedStrings(CInt(value))
                            Case "inlineStr" : value = OfficeFile.TextOf(cell.Groups(2).Value, "t", "is")
                            Case Else : value = Net.WebUtility.HtmlDecode(value)
                        End Select
                        rows.Append(value.TrimEnd(ChrW(13))).Append(vbTab)
                    Next
                    rows.AppendLine()
                Next
                Dim worksheet As New ExcelSheet(OfficeFile.Attribute(sheet.Value, "name"), rows.ToString())
                For Each drawingPart In file.Targets(part).Values.Where(Function(t) t.Contains("/drawings/"))
                    For Each shape In OfficeFile.Elements(file.Part(drawingPart), "xdr:sp")
                        worksheet.Shapes.Add(New Shape(OfficeFile.TextOf(shape, "a:t", "a:p")))
                    Next
                Next
                Sheets.Add(worksheet)
            Next
        End Sub
    End Class

    Public Class ExcelSheet
        Public ReadOnly Property Name As String
        Public ReadOnly Property Shapes As New OfficeCollection(Of Shape)
        Private ReadOnly cells As String

        Friend Sub New(ByVal name As String, ByVal cells As String)
            Me.Name = name
            Me.cells = cells
        End Sub

        ''' <summary>Writes the sheet's cells as Unicode text, tab between cells, a line a row.</summary>
        Public Sub SaveAs(ByVal Filename As String, Optional ByVal FileFormat As Object = Nothing, Optional ByVal CreateBackup As Object = Nothing)
            ' FileFormat and CreateBackup are ignored, so the output is always this text, whereas
            ' Excel writes the format that FileFormat names.
            File.WriteAllText(Filename, cells, Encoding.Unicode)
        End Sub
    End Class
End Namespace
