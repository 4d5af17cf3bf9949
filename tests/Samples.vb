Imports System.IO.Compression
Imports UglyToad.PdfPig.Content
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Fonts.Standard14Fonts
Imports UglyToad.PdfPig.Writer

''' <summary>Makes the files that the tests extract from, in a new folder each time.</summary>
Public Class Samples
    ''' <summary>
    ''' A GUID in "N" format is 32 hex digits with no dashes, so every Samples instance gets its own
    ''' folder under the temp directory's "extractor-tests".
    ''' </summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "extractor-tests", Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' CreateDirectory also makes the "extractor-tests" parent if it does not exist yet.
        Directory.CreateDirectory(Folder)
    End Sub

    Public Function Text(ByVal name As String, ByVal content As String) As String
        Dim file = Path.Combine(Folder, name)
        ' A name may carry a subfolder such as "a/b.txt", so the parent is created first.
        ' WriteAllText then writes UTF-8 without a byte order mark.
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, content)
        Return file
    End Function

    ''' <summary>
    ''' Builds one A4 page per string in 12-point Helvetica. With no strings, the document has no
    ''' pages.
    ''' </summary>
    Public Function Pdf(ByVal name As String, ByVal ParamArray pages As String()) As String
        Dim builder As New PdfDocumentBuilder()
        Dim font = builder.AddStandard14Font(Standard14Font.Helvetica)
        For Each page In pages
            ' PDF coordinates start at the bottom left, so y = 700 on an 842-point-high A4 page
            ' puts the line near the top.
            builder.AddPage(PageSize.A4).AddText(page, 12, New PdfPoint(40, 700), font)
        Next
        Return Bytes(name, builder.Build())
    End Function

    Public Function Bytes(ByVal name As String, ByVal content As Byte()) As String
        Dim file = Path.Combine(Folder, name)
        ' Unlike Text, this makes no folders, so the name must be a plain file name.
        IO.File.WriteAllBytes(file, content)
        Return file
    End Function

    ''' <summary>An Office Open XML package of the given parts (name, XML).</summary>
    Public Function Package(ByVal name As String, ByVal ParamArray parts As String()) As String
        Dim file = Path.Combine(Folder, name)
        Using zip As New ZipArchive(IO.File.Create(file), ZipArchiveMode.Create)
            For n = 0 To parts.Length - 1 Step 2
                ' Disposing the writer closes the entry. Closing the archive when its Using ends
                ' writes the zip directory and closes the file.
                Using writer As New StreamWriter(zip.CreateEntry(parts(n)).Open())
                    writer.Write(parts(n + 1))
                End Using
            Next
        End Using
        Return file
    End Function

    ''' <summary>
    ''' These declarations are spliced into root elements as attributes.
    ''' </summary>
    Private Const W = "xmlns:w=""http://schemas.openxmlformats.org/wordprocessingml/2006/main"""
    Private Const A = "xmlns:a=""http://schemas.openxmlformats.org/drawingml/2006/main"""

    Private Shared Function WordParagraph(ByVal text As String) As String
        ' One paragraph of one run. The text goes in unescaped, so it must not contain "<" or "&".
        Return "<w:p><w:r><w:t>" & text & "</w:t></w:r></w:p>"
    End Function

    Private Shared Function Rels(ByVal ParamArray idTargets As String()) As String
        Dim list = ""
        For n = 0 To idTargets.Length - 1 Step 2
            ' Ids and targets alternate. Every relationship gets the same Type "t", so only the Id
            ' and Target tell parts apart.
            list &= "<Relationship Id=""" & idTargets(n) & """ Type=""t"" Target=""" & idTargets(n + 1) & """/>"
        Next
        Return "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" & list & "</Relationships>"
    End Function

    ''' <summary>A Word document with one address in each of its parts.</summary>
    Public Function Docx(ByVal name As String, ByVal body As String, ByVal comment As String, ByVal footnote As String, ByVal endnote As String, ByVal header As String, ByVal footer As String, ByVal textBox As String) As String
        ' The body paragraph comes first, followed by a paragraph whose drawing holds the text
        ' box. The header and footer are reached through rId1 and rId2 in the document's
        ' relationships.
        Return Package(name,
            "word/document.xml", "<w:document " & W & "><w:body>" & WordParagraph(body) &
                "<w:p><w:r><w:drawing><wps:txbx><w:txbxContent>" & WordParagraph(textBox) & "</w:txbxContent></wps:txbx></w:drawing></w:r></w:p></w:body></w:document>",
            "word/_rels/document.xml.rels", Rels("rId1", "header1.xml", "rId2", "footer1.xml"),
            "word/comments.xml", "<w:comments " & W & "><w:comment w:id=""0"">" & WordParagraph(comment) & "</w:comment></w:comments>",
            "word/footnotes.xml", "<w:footnotes " & W & "><w:footnote w:id=""1"">" & WordParagraph(footnote) & "</w:footnote></w:footnotes>",
            "word/endnotes.xml", "<w:endnotes " & W & "><w:endnote w:id=""1"">" & WordParagraph(endnote) & "</w:endnote></w:endnotes>",
            "word/header1.xml", "<w:hdr " & W & ">" & WordParagraph(header) & "</w:hdr>",
            "word/footer1.xml", "<w:ftr " & W & ">" & WordParagraph(footer) & "</w:ftr>")
    End Function

    ''' <summary>An Excel workbook of two sheets, a shared string and an inline one on each, and a text box on the first.</summary>
    Public Function Xlsx(ByVal name As String, ByVal first As String, ByVal second As String, ByVal textBox As String) As String
        ' A1 holds a shared-string index and B1 the number 42; A2 holds inline text with no
        ' address in it. Sheet 1 passes index 0 (the first string) and sheet 2 passes index 1 (the
        ' second).
        Dim sheet = Function(index As Integer, inline As String) "<worksheet><sheetData><row r=""1""><c r=""A1"" t=""s""><v>" & index & "</v></c><c r=""B1""><v>42</v></c></row><row r=""2""><c r=""A2"" t=""inlineStr""><is><t>" & inline & "</t></is></c></row></sheetData></worksheet>"
        Return Package(name,
            "xl/workbook.xml", "<workbook><sheets><sheet name=""First"" sheetId=""1"" r:id=""rId1""/><sheet name=""Second"" sheetId=""2"" r:id=""rId2""/></sheets></workbook>",
            "xl/_rels/workbook.xml.rels", Rels("rId1", "worksheets/sheet1.xml", "rId2", "worksheets/sheet2.xml"),
            "xl/sharedStrings.xml", "<sst><si><t>" & first & "</t></si><si><t>" & second & "</t></si></sst>",
            "xl/worksheets/sheet1.xml", sheet(0, "first sheet"),
            "xl/worksheets/sheet2.xml", sheet(1, "second sheet"),
            "xl/worksheets/_rels/sheet1.xml.rels", Rels("rId1", "../drawings/drawing1.xml"),
            "xl/drawings/drawing1.xml", "<xdr:wsDr " & A & "><xdr:twoCellAnchor><xdr:sp><xdr:txBody><a:p><a:r><a:t>" & textBox & "</a:t></a:r></a:p></xdr:txBody></xdr:sp></xdr:twoCellAnchor></xdr:wsDr>")
    End Function

    ''' <summary>A PowerPoint presentation: a slide with a text box, a slide with a table, and a slide master.</summary>
    Public Function Pptx(ByVal name As String, ByVal slideText As String, ByVal tableCell As String, ByVal masterText As String) As String
        Dim shape = Function(text As String) "<p:sp><p:txBody><a:p><a:r><a:t>" & text & "</a:t></a:r></a:p></p:txBody></p:sp>"
        ' The presentation lists two slides; the master sits only under slideMasters. The table
        ' row pairs a "Name" cell with the cell holding the address.
        Return Package(name,
            "ppt/presentation.xml", "<p:presentation " & A & "><p:sldIdLst><p:sldId id=""256"" r:id=""rId2""/><p:sldId id=""257"" r:id=""rId3""/></p:sldIdLst></p:presentation>",
            "ppt/_rels/presentation.xml.rels", Rels("rId2", "slides/slide1.xml", "rId3", "slides/slide2.xml"),
            "ppt/slides/slide1.xml", "<p:sld " & A & "><p:cSld><p:spTree>" & shape(slideText) & "</p:spTree></p:cSld></p:sld>",
            "ppt/slides/slide2.xml", "<p:sld " & A & "><p:cSld><p:spTree><p:graphicFrame><a:graphic><a:graphicData><a:tbl><a:tblGrid><a:gridCol/><a:gridCol/></a:tblGrid>" &
                "<a:tr><a:tc><a:txBody><a:p><a:r><a:t>Name</a:t></a:r></a:p></a:txBody></a:tc><a:tc><a:txBody><a:p><a:r><a:t>" & tableCell & "</a:t></a:r></a:p></a:txBody></a:tc></a:tr>" &
                "</a:tbl></a:graphicData></a:graphic></p:graphicFrame></p:spTree></p:cSld></p:sld>",
            "ppt/slideMasters/slideMaster1.xml", "<p:sldMaster " & A & "><p:cSld><p:spTree>" & shape(masterText) & "</p:spTree></p:cSld></p:sldMaster>")
    End Function
End Class
