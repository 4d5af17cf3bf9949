''' <summary>Adding files and folders to the file list, and removing them.</summary>
Public Class FileListTests
    Private ReadOnly samples As New Samples
    Private main As frmMain

    ''' <summary>Starts the program with Auto Extract off, so adding only lists.</summary>
    Private Sub Start()
        ' Auto Extract is switched off, so an Add click only lists files and never extracts from
        ' them.
        main = Ui.StartProgram()
        main.chkAuto.Checked = False
    End Sub

    <Theory>
    <InlineData("btnAddFiles")>
    <InlineData("mnuAddFiles")>
    <InlineData("tlsAddFiles")>
    Public Sub AddFilesListsEachNewPathOnceWithItsTypeImage(ByVal button As String)
        Dim notes = samples.Text("notes.txt", "x")
        Dim report = samples.Text("report.docx", "x")
        ' A ~$ file, and notes.txt chosen twice in one batch, must both be skipped.
        Dim lock = samples.Text("~$report.docx", "x")
        Dim slides = samples.Text("slides.pptx", "x")
        Ui.Run(Sub()
                   Start()
                   Click(main, button)
                   Click(main, button)
               End Sub, Ui.ChooseFiles(notes, report, lock, notes), Ui.ChooseFiles(slides))
        ' Three rows remain: the ~$ file is left out, and the second notes.txt is dropped because
        ' it is already listed.
        Assert.Equal({"notes.txt", "report.docx", "slides.pptx"}, Column(main.lstFiles, 0))
        Assert.Equal({notes, report, slides}, Column(main.lstFiles, 1))
        ' The image index follows the type: .txt gives 3, .docx gives 0 and .pptx gives 2.
        Assert.Equal({3, 0, 2}, main.lstFiles.Items.Cast(Of ListViewItem).Select(Function(row) row.ImageIndex))
        Assert.Equal("3", main.lblFiles.Text)
        ' The second batch's progress window has a different title from the first batch's.
        Assert.Equal({"Open", " Please Wait...", "Open", "Pocessing.."}, Ui.Shown)
    End Sub

    <Fact>
    Public Sub CancellingTheFileDialogSaysNoFilesSelected()
        Ui.Run(Sub()
                   Start()
                   Click(main, "btnAddFiles")
               End Sub, Ui.Press(DialogResult.Cancel), Ui.Press(DialogResult.OK))
        ' Cancel in the file dialog leads to the no-files message, and the list stays empty.
        Assert.Equal({"Open", "No Files Selected!"}, Ui.Shown)
        Assert.Empty(main.lstFiles.Items)
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub AddingOnlyLockFilesListsNothingAndClosesItsProgressWindow(ByVal count As Integer)
        ' Every chosen file is a ~$ file, so nothing is listed and the count stays 0. The two rows
        ' cover one such file and several.
        Dim locks = Enumerable.Range(1, count).Select(Function(n) samples.Text("~$lock" & n & ".docx", "x")).ToArray()
        Ui.Run(Sub()
                   Start()
                   Click(main, "btnAddFiles")
               End Sub, Ui.ChooseFiles(locks))
        Assert.Empty(main.lstFiles.Items)
        Assert.Equal("0", main.lblFiles.Text)
    End Sub

    ''' <summary>A folder with files of several types in it and in a sub folder.</summary>
    Private Function Folder() As String
        ' There are seven files, five at the top and two in sub. The .jpg is the only type here
        ' that is never listed.
        For Each name In {"a.txt", "b.docx", "c.xls", "d.pdf", "e.jpg", "sub\f.txt", "sub\g.pptx"}
            ' The backslash becomes a slash, so the name points into the sub folder on a system
            ' that separates paths with a slash.
            samples.Text(name.Replace("\", "/"), "x")
        Next
        Return samples.Folder
    End Function

    Private Function Names() As String()
        ' The names are sorted so the checks do not depend on the order in which folder files are
        ' listed.
        Return Column(main.lstFiles, 0).OrderBy(Function(name) name).ToArray()
    End Function

    <Theory>
    <InlineData("btnAddFolder")>
    <InlineData("mnuAddFolders")>
    <InlineData("tlsAddFolders")>
    Public Sub AddFolderListsAllSupportedFilesOfItsSubFolders(ByVal button As String)
        Dim path = Folder()
        Ui.Run(Sub()
                   Start()
                   Click(main, button)
               End Sub, Ui.ChooseFolder(path), Ui.Use(Of frmSearch_load)(Sub(options) options.btnLoadFiles.PerformClick()))
        ' e.jpg is left out and both sub-folder files are included, so 6 of the 7 files are
        ' listed.
        Assert.Equal({"a.txt", "b.docx", "c.xls", "d.pdf", "f.txt", "g.pptx"}, Names())
        Assert.Equal("6", main.lblFiles.Text)
        Assert.Equal({"Browse For Folder", "Search & Load Files", " Please Wait..."}, Ui.Shown)
    End Sub

    ''' <summary>
    ''' The rows cover Word and PDF in the top folder only, PowerPoint with sub folders (only g.pptx
    ''' in sub), and Load Only *.txt with sub folders (a.txt plus f.txt).
    ''' </summary>
    <Theory>
    <InlineData("chkWordFiles chkPDFFiles", "", False, "b.docx d.pdf")>
    <InlineData("chkPowerpointFiles", "", True, "g.pptx")>
    <InlineData("chkLoadOnly", "*.txt", True, "a.txt f.txt")>
    Public Sub AddFolderListsOnlyTheChosenTypes(ByVal ticks As String, ByVal loadOnly As String, ByVal subFolders As Boolean, ByVal expected As String)
        Dim path = Folder()
        Ui.Run(Sub()
                   Start()
                   Click(main, "btnAddFolder")
               End Sub, Ui.ChooseFolder(path), Ui.Use(Of frmSearch_load)(
                   Sub(options)
                       ' All Files is unticked first, so only the boxes named in ticks count.
                       Tick(options, "chkAllFilesSerOn", False)
                       For Each box In ticks.Split(" "c)
                           Tick(options, box, True)
                       Next
                       ' The first two rows leave Load Only empty, so the type boxes decide what
                       ' is listed.
                       options.cmbLoadOnly.Text = loadOnly
                       options.optAllDirectories.Checked = subFolders
                       options.optNativeDirectory.Checked = Not subFolders
                       options.btnLoadFiles.PerformClick()
                   End Sub))
        Assert.Equal(expected.Split(" "c), Names())
    End Sub

    <Fact>
    Public Sub AddFolderAfterASingleFileClosesItsOwnProgressWindow()
        Dim one = samples.Text("single.txt", "x")
        ' single.txt sits in the same folder. The folder therefore holds 7 listable files, and
        ' single.txt is already listed, so the list ends with 7 rows.
        Dim path = Folder()
        Ui.Run(Sub()
                   Start()
                   Click(main, "btnAddFiles")
                   Click(main, "btnAddFolder")
               End Sub, Ui.ChooseFiles(one), Ui.ChooseFolder(path), Ui.Use(Of frmSearch_load)(Sub(options) options.btnLoadFiles.PerformClick()))
        Assert.Equal(7, main.lstFiles.Items.Count)
        ' A single file gets the Pocessing.. window, while the folder batch gets Please Wait....
        Assert.Equal({"Open", "Pocessing..", "Browse For Folder", "Search & Load Files", " Please Wait..."}, Ui.Shown)
    End Sub

    <Fact>
    Public Sub AddFolderSaysWhenNoFolderIsChosenOrTheOptionsAreCancelled()
        ' This is cleared first so the run starts with no folder set.
        frmSearch_load.dir = ""
        Ui.Run(Sub()
                   Start()
                   Click(main, "btnAddFolder")
                   Click(main, "btnAddFolder")
               End Sub, Ui.Press(DialogResult.Cancel), Ui.Press(DialogResult.OK),
                   Ui.ChooseFolder(samples.Folder), Ui.Use(Of frmSearch_load)(Sub(options) options.btnCancelSer.PerformClick()), Ui.Press(DialogResult.OK))
        ' Cancel in the folder browser gives the no-folder message, and cancelling the search
        ' options gives the empty-or-not-selected one.
        Assert.Equal({"Browse For Folder", "There is No Folder Selected!", "Browse For Folder", "Search & Load Files", "Folder is Empty or not Selected!"}, Ui.Shown)
        Assert.Empty(main.lstFiles.Items)
    End Sub

    ''' <summary>Starts the program with three files listed and the second one selected.</summary>
    Private Sub StartWithThreeFiles()
        Start()
        ' The files are written before the click so they exist when ThreeFiles names them for the
        ' dialog.
        Dim files = {samples.Text("1.txt", "x"), samples.Text("2.txt", "x"), samples.Text("3.txt", "x")}
        main.btnAddFiles.PerformClick()
        ' 2.txt, the middle row, is selected for the delete and remove cases.
        main.lstFiles.Items(1).Selected = True
    End Sub

    Private Function ThreeFiles() As Action(Of Form)
        ' The paths come in the order they were written, so the rows read 1.txt, 2.txt, 3.txt.
        Return Ui.ChooseFiles(IO.Path.Combine(samples.Folder, "1.txt"), IO.Path.Combine(samples.Folder, "2.txt"), IO.Path.Combine(samples.Folder, "3.txt"))
    End Function

    <Fact>
    Public Sub DeleteSelectedFilesRemovesTheSelectionAndSaysWhenTheListIsEmpty()
        Ui.Run(Sub()
                   StartWithThreeFiles()
                   ' Delete removes the selected 2.txt without asking, and on an empty list it
                   ' shows NO Any File instead.
                   Click(main, "tlbDeleteURLs")
                   Assert.Equal({"1.txt", "3.txt"}, Column(main.lstFiles, 0))
                   main.lstFiles.Items.Clear()
                   Click(main, "tlbDeleteURLs")
               End Sub, ThreeFiles(), Ui.Press(DialogResult.OK))
        Assert.Equal("NO Any File", Ui.Shown.Last())
    End Sub

    <Fact>
    Public Sub RemoveSelectedFilesAsksFirstAndSaysWhatIsMissing()
        Ui.Run(Sub()
                   ' A first program with no files shows the empty-list message. main is then set
                   ' to a second started program.
                   Click(Ui.StartProgram(), "mnuRemove")
                   StartWithThreeFiles()
                   ' This is answered No, so all 3 rows stay.
                   Click(main, "mnuRemove")
                   Assert.Equal(3, main.lstFiles.Items.Count)
                   ' This is answered Yes, which removes 2.txt.
                   Click(main, "mnuRemove")
                   main.lstFiles.SelectedItems.Clear()
                   ' With nothing selected, the command asks nothing and says to select files.
                   Click(main, "mnuRemove")
               End Sub, Ui.Press(DialogResult.OK), ThreeFiles(), Ui.Press(DialogResult.No), Ui.Press(DialogResult.Yes), Ui.Press(DialogResult.OK))
        Assert.Equal({"1.txt", "3.txt"}, Column(main.lstFiles, 0))
        Assert.Equal("2", main.lblFiles.Text)
        Assert.Equal({"File list is Empty!", "Open", " Please Wait...", "Do you want to Remove Selected Files from the List!",
                      "Do you want to Remove Selected Files from the List!", "Please Select Files to Delete!"}, Ui.Shown)
    End Sub

    <Fact>
    Public Sub RemoveAllFilesAsksFirstAndSaysWhenAlreadyEmpty()
        Ui.Run(Sub()
                   StartWithThreeFiles()
                   ' The first click, answered Yes, empties the list. The second finds it empty
                   ' and says so without asking.
                   Click(main, "mnuEmpty")
                   Click(main, "mnuEmpty")
               End Sub, ThreeFiles(), Ui.Press(DialogResult.Yes), Ui.Press(DialogResult.OK))
        Assert.Empty(main.lstFiles.Items)
        Assert.Equal("0", main.lblFiles.Text)
        Assert.Equal("File List is already Empty!", Ui.Shown.Last())
    End Sub

    <Theory>
    <InlineData("btnClearFiles")>
    <InlineData("tlsClearFiles")>
    Public Sub EmptyFilesListAsksFirstAndSaysWhenAlreadyEmpty(ByVal button As String)
        Ui.Run(Sub()
                   StartWithThreeFiles()
                   ' The answers are No (nothing removed), then Yes (everything removed), then OK
                   ' to close the already-empty message.
                   Click(main, button)
                   Assert.Equal(3, main.lstFiles.Items.Count)
                   Click(main, button)
                   Click(main, button)
               End Sub, ThreeFiles(), Ui.Press(DialogResult.No), Ui.Press(DialogResult.Yes), Ui.Press(DialogResult.OK))
        Assert.Empty(main.lstFiles.Items)
        Assert.Equal("0", main.lblFiles.Text)
        Assert.Equal("Files list is already empty!", Ui.Shown.Last())
    End Sub
End Class
