''' <summary>Extracting from Word, Excel, PowerPoint and Publisher files through the Office programs.</summary>
Public Class OfficeTests
    Private ReadOnly samples As New Samples
    Private main As frmMain

    ''' <summary>Sets the "DOC/XLS/PPT Option" boxes, then adds the file, which Auto Extract reads at once.</summary>
    Private Function Extract(ByVal file As String, ByVal options As String) As String()
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   For Each setting In options.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                       ' A leading "-" unticks the box and any other name ticks it:
                       ' "-chkTextFrame" clears chkTextFrame, "chkComment" sets chkComment, and an
                       ' empty string changes nothing.
                       Tick(main, setting.TrimStart("-"c), Not setting.StartsWith("-"))
                   Next
                   Click(main, "btnAddFiles")
               End Sub, Ui.ChooseFiles(file))
        ' Column 3 of the file's row must read "Done..." to show that the read finished before the
        ' email list is taken.
        Assert.Equal("Done...", main.lstFiles.Items(0).SubItems(3).Text)
        Return Column(main.lstEmailList, 1)
    End Function

    ''' <summary>
    ''' Default settings give the body and the text box. Ticking the five other parts and unticking
    ''' text frames gives six addresses in part order and drops the box.
    ''' </summary>
    <Theory>
    <InlineData("", "body@example.com box@example.com")>
    <InlineData("chkComment chkFootNote chkEndNote chkHeader chkFooter -chkTextFrame", "body@example.com comment@example.com foot@example.com end@example.com head@example.com footer@example.com")>
    Public Sub WordDocumentsGiveTheTextOfTheTickedParts(ByVal options As String, ByVal expected As String)
        Dim docx = samples.Docx("letter.docx", "body@example.com", "comment@example.com", "foot@example.com", "end@example.com", "head@example.com", "footer@example.com", "box@example.com")
        Assert.Equal(expected.Split(" "c), Extract(docx, options))
        ' Column 2 counts the addresses, so the second row expects "Total Emails: 6".
        Assert.Equal("Total Emails: " & expected.Split(" "c).Length, main.lstFiles.Items(0).SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub RichTextDocumentsGoThroughWord()
        ' A minimal RTF body holding one address and one number; the number must reach the phone
        ' list as well.
        Dim rtf = samples.Text("memo.rtf", "{\rtf1\ansi\deff0 {\fonttbl {\f0 Arial;}}\f0 Contact rtf@example.com or 020 7946 0958\par}")
        Assert.Equal({"rtf@example.com"}, Extract(rtf, ""))
        Assert.Equal({"020 7946 0958"}, Column(main.lstPhoneList, 1))
    End Sub

    <Theory>
    <InlineData("", "first@example.com box@example.com second@example.com")>
    <InlineData("-chkTextFrame", "first@example.com second@example.com")>
    Public Sub ExcelWorkbooksGiveEachSheetAndItsTextFrames(ByVal options As String, ByVal expected As String)
        ' The sheets set the order: the first sheet's cell, then its text box, then the second
        ' sheet's cell.
        Dim xlsx = samples.Xlsx("book.xlsx", "first@example.com", "second@example.com", "box@example.com")
        Assert.Equal(expected.Split(" "c), Extract(xlsx, options))
    End Sub

    <Theory>
    <InlineData("", "slide@example.com table@example.com")>
    <InlineData("chkOtherSlides", "slide@example.com table@example.com master@example.com")>
    Public Sub PowerPointPresentationsGiveSlidesTablesAndTickedMasters(ByVal options As String, ByVal expected As String)
        Dim pptx = samples.Pptx("deck.pptx", "slide@example.com", "table@example.com", "master@example.com")
        Assert.Equal(expected.Split(" "c), Extract(pptx, options))
    End Sub

    <Fact>
    Public Sub PublisherFilesGiveTheTextOfTheirPages()
        ' Six leading bytes followed by the message in UTF-16; the number must also come out, in
        ' the phone list.
        Dim pub = samples.Bytes("flyer.pub", {208, 207, 17, 224, 0, 0}.Select(Function(b) CByte(b)).Concat(Text.Encoding.Unicode.GetBytes("Call 0800 123 4567, mail pub@example.com")).ToArray())
        Assert.Equal({"pub@example.com"}, Extract(pub, ""))
        Assert.Equal({"0800 123 4567"}, Column(main.lstPhoneList, 1))
    End Sub
End Class
