''' <summary>Extracting emails and phone numbers from text files and PDF, and working on the lists.</summary>
Public Class ExtractionTests
    Private ReadOnly samples As New Samples
    Private main As frmMain

    ''' <summary>Starts the program and lists the files without extracting.</summary>
    Private Sub StartWith(ByVal ParamArray files As String())
        ' Auto Extract is switched off so the Add Files click only lists, which leaves extraction
        ' to the command under test.
        main = Ui.StartProgram()
        main.chkAuto.Checked = False
        Click(main, "btnAddFiles")
    End Sub

    Private Function TwoTextFiles() As String()
        Return {samples.Text("a.txt", "Write to info@example.com or sales@example.org, call +44 20 7946 0958. Again: info@example.com"),
                samples.Text("b.html", "<p><a href='mailto:web@example.net'>info@example.com</a> fax 555-0199-123</p>")}
    End Function

    <Theory>
    <InlineData("btnStart")>
    <InlineData("mnuStartCounting")>
    <InlineData("tlsExtract")>
    Public Sub StartListsEmailsAndPhonesWithTheirFilesAndTotals(ByVal button As String)
        ' A third file is listed and then deleted before Start, so its row shows how a file that
        ' cannot be opened is reported.
        Dim files = TwoTextFiles().Concat({samples.Text("gone.log", "x")}).ToArray()
        Ui.Run(Sub()
                   StartWith(files)
                   File.Delete(files(2))
                   Click(main, button)
               End Sub, Ui.ChooseFiles(files))
        ' Repeats are kept in file order. a.txt gives 3 rows and b.html 2, with the mailto address
        ' before the link text.
        Assert.Equal({"info@example.com", "sales@example.org", "info@example.com", "web@example.net", "info@example.com"}, Column(main.lstEmailList, 1))
        Assert.Equal({"a.txt", "a.txt", "a.txt", "b.html", "b.html"}, Column(main.lstEmailList, 2))
        Assert.Equal({"+44 20 7946 0958", "555-0199-123"}, Column(main.lstPhoneList, 1))
        ' Column 2 holds the per-file totals, while the deleted file's row holds the open error
        ' instead.
        Assert.Equal({"Total Emails: 3", "Total Emails: 2", "File Couldn't be Opened!"}, Column(main.lstFiles, 2))
        Assert.Equal({"Done...", "Done...", "File Format is not Supported or File is Corrupt!"}, Column(main.lstFiles, 3))
        Assert.Equal({"Total Phone: 1", "Total Phone: 1", ""}, Column(main.lstFiles, 4))
        Assert.Equal({"5", "2", "3", "2"}, {main.lblTotalEmails.Text, main.lblDuplicateEmails.Text, main.lblUniqueEmails.Text, main.lblTotalNumbers.Text})
    End Sub

    <Fact>
    Public Sub EachStartSaysToAddFilesFirstOnAnEmptyList()
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   For Each button In {"btnStart", "mnuStartCounting", "tlsExtract"}
                       Click(main, button)
                   Next
               End Sub, Ui.Press(DialogResult.OK), Ui.Press(DialogResult.OK), Ui.Press(DialogResult.OK))
        ' Each of the three start commands shows the same message once.
        Assert.Equal(Enumerable.Repeat("Please add some files first!", 3), Ui.Shown)
    End Sub

    <Fact>
    Public Sub AddingWithAutoExtractReadsPdfPageByPageAndMarksACorruptOne()
        Dim pdf = samples.Pdf("two.pdf", "first page: one@example.com", "second page: two@example.com 0123 456 789")
        ' The file is named .pdf, but its content cannot be read as one, so its row must be marked
        ' as not opened.
        Dim corrupt = samples.Bytes("broken.pdf", {37, 80, 68, 70, 1, 2, 3})
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   Click(main, "btnAddFiles")
               End Sub, Ui.ChooseFiles(pdf, corrupt))
        ' Both pages are read: page one gives its address, and page two gives its address and its
        ' number.
        Assert.Equal({"one@example.com", "two@example.com"}, Column(main.lstEmailList, 1))
        Assert.Equal({"0123 456 789"}, Column(main.lstPhoneList, 1))
        Assert.Equal("Done...", main.lstFiles.Items(0).SubItems(3).Text)
        Assert.Equal("File Couldn't be Opened!", main.lstFiles.Items(1).SubItems(2).Text)
        Assert.NotEqual("Done...", main.lstFiles.Items(1).SubItems(3).Text)
        ' The corrupt file adds no message box of its own.
        Assert.Equal({"Open", " Please Wait..."}, Ui.Shown)
    End Sub

    <Fact>
    Public Sub PdfAndOfficeFilesWhoseEmailsScrollTheListAreAllRead()
        ' Four PDFs with two addresses on each of two pages give 16. The docx adds 2 and the pptx
        ' adds 2, and the empty strings add none, so the total is 20.
        Dim files = Enumerable.Range(1, 4).Select(Function(n) samples.Pdf(n & ".pdf", "a" & n & "@example.com b" & n & "@example.com", "c" & n & "@example.com d" & n & "@example.com")).
            Concat({samples.Docx("e.docx", "body@example.com", "", "", "", "", "", "box@example.com"), samples.Pptx("f.pptx", "slide@example.com", "table@example.com", "")}).ToArray()
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   Click(main, "btnAddFiles")
               End Sub, Ui.ChooseFiles(files))
        ' All six rows must end as Done... even though the list fills enough to scroll.
        Assert.Equal(Enumerable.Repeat("Done...", 6), Column(main.lstFiles, 3))
        Assert.Equal(20, main.lstEmailList.Items.Count)
    End Sub

    <Fact>
    Public Sub AddingFilesAgainWithAutoExtractReadsEveryListedFile()
        Dim more = {samples.Text("c.txt", "new@example.com"), samples.Text("d.txt", "last@example.com")}
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   Click(main, "btnAddFiles")
                   Click(main, "btnAddFiles")
               End Sub, Ui.ChooseFiles(TwoTextFiles()), Ui.Press(DialogResult.No), Ui.Press(DialogResult.No), Ui.ChooseFiles(more))
        Assert.Equal({"a.txt", "b.html", "c.txt", "d.txt"}, Column(main.lstFiles, 0))
        Assert.Equal(Enumerable.Repeat("Done...", 4), Column(main.lstFiles, 3))
        ' The old rows are counted again alongside the new ones: 3, 2, 1 and 1.
        Assert.Equal({"Total Emails: 3", "Total Emails: 2", "Total Emails: 1", "Total Emails: 1"}, Column(main.lstFiles, 2))
    End Sub

    <Fact>
    Public Sub AutoRemoveDuplicatesListsEachAddressAndNumberOnceAcrossFiles()
        ' c.txt repeats a number and an address that a.txt already has.
        Dim files = TwoTextFiles().Concat({samples.Text("c.txt", "+44 20 7946 0958 sales@example.org")}).ToArray()
        Ui.Run(Sub()
                   StartWith(files)
                   main.chkRemDups.Checked = True
                   Click(main, "btnStart")
               End Sub, Ui.ChooseFiles(files))
        ' With duplicates removed as they are found, each value appears once, in first-seen order.
        Assert.Equal({"info@example.com", "sales@example.org", "web@example.net"}, Column(main.lstEmailList, 1))
        Assert.Equal({"+44 20 7946 0958", "555-0199-123"}, Column(main.lstPhoneList, 1))
        ' There are 6 emails in all: info 3 times, sales twice and web once, which gives 3
        ' duplicates and 3 unique. The repeated number is dropped, leaving 2.
        Assert.Equal({"6", "3", "3", "2"}, {main.lblTotalEmails.Text, main.lblDuplicateEmails.Text, main.lblUniqueEmails.Text, main.lblTotalNumbers.Text})
        ' c.txt's only address was already listed, so its row reports it as a duplicate.
        Assert.Equal("Unique: 0, Duplicate: 1", main.lstFiles.Items(2).SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub RemoveDuplicateListLeavesEachValueOnceOnTheShownTab()
        Dim files = TwoTextFiles().Concat({samples.Text("c.txt", "+44 20 7946 0958")}).ToArray()
        Ui.Run(Sub()
                   StartWith(files)
                   Click(main, "btnStart")
                   ' The command works on the selected tab, so the tab is set before each click.
                   main.TabControl2.SelectedIndex = 0
                   Click(main, "mnuRemoveDuplicates")
                   Assert.Equal({"info@example.com", "sales@example.org", "web@example.net"}, Column(main.lstEmailList, 1))
                   main.TabControl2.SelectedIndex = 1
                   Click(main, "mnuRemoveDuplicates")
                   Assert.Equal({"+44 20 7946 0958", "555-0199-123"}, Column(main.lstPhoneList, 1))
               End Sub, Ui.ChooseFiles(files))
    End Sub

    <Fact>
    Public Sub RemoveDuplicateListSaysWhenThereAreNone()
        Dim files = {samples.Text("once.txt", "one@example.com two@example.com")}
        Ui.Run(Sub()
                   StartWith(files)
                   Click(main, "btnStart")
                   ' With no repeats the list keeps both rows, and the last message says so.
                   Click(main, "mnuRemoveDuplicates")
               End Sub, Ui.ChooseFiles(files), Ui.Press(DialogResult.OK))
        Assert.Equal("No duplicate emails found!", Ui.Shown.Last())
        Assert.Equal(2, main.lstEmailList.Items.Count)
    End Sub

    <Fact>
    Public Sub ClearListAsksThenEmptiesBothLists()
        Dim files = TwoTextFiles()
        Ui.Run(Sub()
                   StartWith(files)
                   Click(main, "btnStart")
                   ' The first Clear is answered No and must leave all 5 rows. The second,
                   ' answered Yes, empties both lists and sets both totals to 0.
                   Click(main, "btnClearEmails")
                   Assert.Equal(5, main.lstEmailList.Items.Count)
                   Click(main, "btnClearEmails")
               End Sub, Ui.ChooseFiles(files), Ui.Press(DialogResult.No), Ui.Press(DialogResult.Yes))
        Assert.Empty(main.lstEmailList.Items)
        Assert.Empty(main.lstPhoneList.Items)
        Assert.Equal({"0", "0"}, {main.lblTotalEmails.Text, main.lblTotalNumbers.Text})
    End Sub

    <Theory>
    <InlineData("mnuSaveOption")>
    <InlineData("tlsClearEmails")>
    Public Sub ClearExtractedListEmptiesTheShownTabOnly(ByVal button As String)
        Dim files = TwoTextFiles()
        Ui.Run(Sub()
                   StartWith(files)
                   Click(main, "btnStart")
                   main.TabControl2.SelectedIndex = 1
                   ' With tab 1 chosen, only the numbers go and the 5 emails stay. A second click
                   ' on the now empty list reports that instead of asking.
                   Click(main, button)
                   Assert.Empty(main.lstPhoneList.Items)
                   Assert.Equal(5, main.lstEmailList.Items.Count)
                   Click(main, button)
               End Sub, Ui.ChooseFiles(files), Ui.Press(DialogResult.Yes), Ui.Press(DialogResult.OK))
        ' Only the last two texts are checked, because the Open and Please Wait windows come
        ' earlier.
        Assert.Equal({"Do you want to clear all Phone Numbers from the List!!", "Phone Numbers list is empty!"}, Ui.Shown.Skip(Ui.Shown.Count - 2))
    End Sub

    <Fact>
    Public Sub StopProcessEndsTheRunAfterTheCurrentFile()
        ' Twelve files of 3000 addresses each make the run long enough for the progress window to
        ' appear while a file is still being processed.
        Dim files = Enumerable.Range(1, 12).Select(Function(n) samples.Text(n & ".txt", String.Join(" ", Enumerable.Range(1, 3000).Select(Function(k) "user" & k & "@example.com")))).ToArray()
        Dim stoppedAt = -1
        Ui.Run(Sub()
                   StartWith(files)
                   ' This finds the first row whose status is Processing... and returns False
                   ' while there is none. Otherwise it records that row, presses Stop on the
                   ' progress window and returns True.
                   Ui.WhileProgress = Function(window)
                                          Dim running = Column(main.lstFiles, 3).ToList().IndexOf("Processing...")
                                          If running < 0 Then Return False
                                          stoppedAt = running
                                          CType(window, frmProcess).btnStop.PerformClick()
                                          Return True
                                      End Function
                   Click(main, "btnStart")
               End Sub, Ui.ChooseFiles(files))
        ' Rows run from 0 to 11. The stop must land by row 10 so that at least one row is left
        ' unread.
        Assert.InRange(stoppedAt, 0, 10)
        Dim status = Column(main.lstFiles, 3)
        ' The file in progress is finished, so every row up to and including it is Done..., and
        ' every later row is left blank.
        Assert.All(status.Take(stoppedAt + 1), Sub(text) Assert.Equal("Done...", text))
        Assert.All(status.Skip(stoppedAt + 1), Sub(text) Assert.Equal("", text))
    End Sub

    ''' <summary>
    ''' btnStart and tlsExtract ask about Lists, while mnuStartCounting asks about emails.
    ''' </summary>
    <Theory>
    <InlineData("btnStart", "Do you want to save extracted Lists Before start?")>
    <InlineData("mnuStartCounting", "Do you want to save extracted emails Before start?")>
    <InlineData("tlsExtract", "Do you want to save extracted Lists Before start?")>
    Public Sub ASecondRunListsTheNewResultsAndFillsTheRowsAgain(ByVal button As String, ByVal question As String)
        Dim files = TwoTextFiles()
        Ui.Run(Sub()
                   StartWith(files)
                   Click(main, button)
                   ' a.txt is rewritten with a single address between runs, so the results show
                   ' whether the second run really reads the file again.
                   File.WriteAllText(files(0), "new@example.com")
                   Click(main, button)
               End Sub, Ui.ChooseFiles(files), Ui.Press(DialogResult.No))
        Assert.Contains(question, Ui.Shown)
        ' The second run lists a.txt's new address and then b.html's two, with nothing left over
        ' from the first run.
        Assert.Equal({"new@example.com", "web@example.net", "info@example.com"}, Column(main.lstEmailList, 1))
        Assert.Equal({"Total Emails: 1", "Total Emails: 2"}, Column(main.lstFiles, 2))
        Assert.Equal({"Done...", "Done..."}, Column(main.lstFiles, 3))
    End Sub
End Class
