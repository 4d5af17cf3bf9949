' Shared parts of the stand-ins for the Office programs (Word, Excel, PowerPoint, Publisher), which
' this machine lacks: the reading of a file's text and the small collection, shape and text objects
' that the program reads through them.
Imports System.IO.Compression
Imports System.Text
Imports System.Text.RegularExpressions

Namespace OfficeStandIns
    ''' <summary>
    ''' A file as an Office program sees it: the XML parts of an Office Open XML package, or, for
    ''' any other file, the readable text in its bytes.
    ''' </summary>
    Friend Class OfficeFile
        Private ReadOnly parts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly IsPackage As Boolean
        Public ReadOnly PlainText As String = ""

        Public Sub New(ByVal fileName As String)
            Dim bytes = File.ReadAllBytes(fileName)
            If bytes.Length > 1 AndAlso bytes(0) = &H50 AndAlso bytes(1) = &H4B Then
                Using zip As New ZipArchive(New MemoryStream(bytes))
                    For Each entry In zip.Entries
                        If entry.FullName.EndsWith(".xml") Or entry.FullName.EndsWith(".rels") Then
                            Using reader As New StreamReader(entry.Open())
                                parts(entry.FullName) = reader.ReadToEnd()
                            End Using
                        End If
                    Next
                End Using
                IsPackage = True
            Else
                ' Runs of printable characters, read as single bytes and as UTF-16 at both offsets.
                Dim text As New StringBuilder
                For Each decoded In {Encoding.GetEncoding(28591).GetString(bytes), Encoding.Unicode.GetString(bytes), Encoding.Unicode.GetString(bytes, 1, Math.Max(bytes.Length - 1, 0))}
                    For Each run As Match In Regex.Matches(decoded, "[\x20-\x7E\t\r\n]{4,}")
                        text.AppendLine(run.Value)
                    Next
                Next
                PlainText = text.ToString()
            End If
        End Sub

        ''' <summary>The part's XML, or "" when the package has no such part.</summary>
        Public Function Part(ByVal name As String) As String
            Return If(parts.ContainsKey(name), parts(name), "")
        End Function

        ''' <summary>The parts that partName's relationships point at, by relationship id.</summary>
        Public Function Targets(ByVal partName As String) As Dictionary(Of String, String)
            Dim folder = partName.Substring(0, partName.LastIndexOf("/"c) + 1)
            Dim found As New Dictionary(Of String, String)
            For Each rel As Match In Regex.Matches(Part(folder & "_rels/" & partName.Substring(folder.Length) & ".rels"), "<Relationship\b[^>]*>")
                Dim target = Attribute(rel.Value, "Target")
                target = If(target.StartsWith("/"), target.Substring(1), New Uri(New Uri("http://part/" & folder), target).AbsolutePath.Substring(1))
                found(Attribute(rel.Value, "Id")) = target
            Next
            Return found
        End Function

        Public Shared Function Attribute(ByVal element As String, ByVal name As String) As String
            Return Regex.Match(element, "\s" & name & "=""([^""]*)""").Groups(1).Value
        End Function

        Public Shared Function Elements(ByVal xml As String, ByVal tag As String) As IEnumerable(Of String)
            Return Regex.Matches(xml, "<(" & tag & ")\b.*?</\1>", RegexOptions.Singleline).Cast(Of Match).Select(Function(m) m.Value)
        End Function

        ''' <summary>The text of the textTag elements, each paragraphTag ending in a carriage return.</summary>
        Public Shared Function TextOf(ByVal xml As String, ByVal textTag As String, ByVal paragraphTag As String) As String
            Dim text As New StringBuilder
            For Each m As Match In Regex.Matches(xml, "<(" & textTag & ")(?:\s[^>]*)?>([^<]*)</\1>|</" & paragraphTag & ">")
                text.Append(If(m.Groups(1).Success, Net.WebUtility.HtmlDecode(m.Groups(2).Value), vbCr))
            Next
            Return text.ToString()
        End Function
    End Class

    ''' <summary>A collection counted from 1, as the Office collections are.</summary>
    Public Class OfficeCollection(Of T)
        Implements IEnumerable(Of T)
        Private ReadOnly items As New List(Of T)

        Friend Sub Add(ByVal item As T)
            items.Add(item)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As T
            Get
                Return items(index - 1)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    ''' <summary>A piece of text: Word's Range, PowerPoint's TextRange, Excel's Characters.</summary>
    Public Class TextRange
        Public ReadOnly Property Text As String

        Friend Sub New(ByVal text As String)
            Me.Text = text
        End Sub

        Public ReadOnly Property Range As TextRange
            Get
                Return Me
            End Get
        End Property
    End Class

    Public Class TextFrame
        Public ReadOnly Property TextRange As TextRange
        Public ReadOnly Property Characters As TextRange

        Friend Sub New(ByVal text As String)
            TextRange = New TextRange(text)
            Characters = TextRange
        End Sub

        Public ReadOnly Property HasText As Boolean
            Get
                Return TextRange.Text.Trim() <> ""
            End Get
        End Property
    End Class

    ''' <summary>A shape: a text box (type 17) or a table (type 19).</summary>
    Public Class Shape
        Public ReadOnly Property Type As Integer
        Public ReadOnly Property TextFrame As TextFrame
        Public ReadOnly Property Table As Table

        Friend Sub New(ByVal text As String)
            Type = 17
            TextFrame = New TextFrame(text)
        End Sub

        Friend Sub New(ByVal table As Table)
            Type = 19
            Me.Table = table
        End Sub

        Public ReadOnly Property HasTextFrame As Boolean
            Get
                Return TextFrame IsNot Nothing
            End Get
        End Property
    End Class

    Public Class Table
        Public ReadOnly Property Rows As New OfficeCollection(Of Object)
        Public ReadOnly Property Columns As New OfficeCollection(Of Object)
        Private ReadOnly cells As New List(Of List(Of Shape))

        Friend Sub New(ByVal rowTexts As List(Of List(Of String)))
            For Each rowText In rowTexts
                Rows.Add(rowText)
                cells.Add(rowText.Select(Function(text) New Shape(text)).ToList())
                While Columns.Count < rowText.Count
                    Columns.Add(Columns.Count + 1)
                End While
            Next
        End Sub

        Public Function Cell(ByVal row As Integer, ByVal column As Integer) As TableCell
            Return New TableCell(cells(row - 1)(column - 1))
        End Function
    End Class

    Public Class TableCell
        Public ReadOnly Property Shape As Shape

        Friend Sub New(ByVal shape As Shape)
            Me.Shape = shape
        End Sub
    End Class

    ''' <summary>A page of shapes: a PowerPoint slide or master, or a Publisher page.</summary>
    Public Class Page
        Public ReadOnly Property Shapes As New OfficeCollection(Of Shape)
        Public ReadOnly Property SlideIndex As Integer

        Friend Sub New(ByVal index As Integer)
            SlideIndex = index
        End Sub

        Friend Sub AddShapes(ByVal xml As String)
            For Each element In OfficeFile.Elements(xml, "p:sp|p:graphicFrame")
                If element.StartsWith("<p:sp") Then
                    If element.Contains("<p:txBody") Then Shapes.Add(New Shape(OfficeFile.TextOf(element, "a:t", "a:p")))
                ElseIf element.Contains("<a:tbl") Then
                    Shapes.Add(New Shape(New Table(OfficeFile.Elements(element, "a:tr").Select(Function(row) OfficeFile.Elements(row, "a:tc").Select(Function(c) OfficeFile.TextOf(c, "a:t", "a:p")).ToList()).ToList())))
                End If
            Next
        End Sub
    End Class
End Namespace
