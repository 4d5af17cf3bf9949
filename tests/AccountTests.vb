''' <summary>Saving, activation, help, buy, about and exit.</summary>
Public Class AccountTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own Samples
    ''' and its own Folder for the files it writes and saves.
    ''' </summary>
    Private ReadOnly samples As New Samples
    ''' <summary>
    ''' Each test sets this when it starts the program, and the asserts read it again after the run
    ''' has ended.
    ''' </summary>
    Private main As frmMain

    ''' <summary>
    ''' Auto Extract is not switched off here, unlike in the other classes, so adding the file also
    ''' extracts from it. The caller must answer the file dialog with Listing.
    ''' </summary>
    Private Sub StartExtracted(Optional ByVal registered As Boolean = False)
        main = Ui.StartProgram(registered)
        Click(main, "btnAddFiles")
    End Sub

    ''' <summary>
    ''' The one sample holds two addresses and one number. That is why the save cases expect two
    ''' email rows and one number row.
    ''' </summary>
    Private Function Listing() As Action(Of Form)
        Return Ui.ChooseFiles(samples.Text("contacts.txt", "ann@alpha.com bob@beta.org call 0800 123 4567"))
    End Function

    ''' <summary>
    ''' The csv flag sets one radio and clears the other, so exactly one format is checked before
    ''' the save button is pressed.
    ''' </summary>
    Private Function SaveAs(ByVal csv As Boolean, ByVal withFileNames As Boolean) As Action(Of Form)
        Return Ui.Use(Of frmSave)(Sub(dialog)
                                      dialog.csv_radio.Checked = csv
                                      dialog.nlv_radio.Checked = Not csv
                                      dialog.chkSaveFileName.Checked = withFileNames
                                      dialog.btnSaveEmails.PerformClick()
                                  End Sub)
    End Function

    ''' <summary>
    ''' Both sides have CRLF turned into LF before they are compared, so the match does not depend
    ''' on which line ending the shown text carries.
    ''' </summary>
    Private Const NotRegistered = "You are not registered user. Results can be saved after registration." & vbCrLf & "Please purchase the activation key." & vbCrLf & "Do you want to register now ?"

    ''' <summary>
    ''' Each save or report command on an unregistered copy must show the refusal. It must then open
    ''' the Activate window after Yes, and cancelling that window leaves the copy unregistered.
    ''' </summary>
    <Theory>
    <InlineData("Save_button")>
    <InlineData("tlsSaveEmails")>
    <InlineData("mnuSaveReport")>
    <InlineData("mnuPreviewReport")>
    Public Sub AnUnregisteredCopyOffersActivationInsteadOfSaving(ByVal button As String)
        Ui.Run(Sub()
                   StartExtracted()
                   Click(main, button)
               End Sub, Listing(), Ui.Press(DialogResult.Yes), Ui.Use(Of BuyForm)(Sub(dialog) dialog.btnCancel.PerformClick()))
        ' Adding the file shows the Open dialog first (index 0) and the Please Wait window next
        ' (index 1). The refusal is therefore at index 2, and the Activate window title is at
        ' index 3.
        Assert.Equal(NotRegistered.Replace(vbCrLf, vbLf), Ui.Shown(2).Replace(vbCrLf, vbLf))
        Assert.Equal(" Activate", Ui.Shown(3))
        ' Cancelling the Activate window must leave the global registration flag false.
        Assert.False(GlobalVariables.IsRegistered)
    End Sub

    ''' <summary>
    ''' Tab 0 is the email list and tab 1 the number list. The third row picks the other format, yet
    ''' it still expects the same "n , value" layout with a ",file" tail.
    ''' </summary>
    <Theory>
    <InlineData(0, True, True, "1 , ann@alpha.com,contacts.txt|2 , bob@beta.org,contacts.txt", "Extracted Emails are saved successfully")>
    <InlineData(0, True, False, "1 , ann@alpha.com|2 , bob@beta.org", "Extracted Emails are saved successfully")>
    <InlineData(1, False, True, "1 , 0800 123 4567,contacts.txt", "Extracted Numbers are saved successfully")>
    Public Sub ARegisteredCopySavesTheShownList(ByVal tab As Integer, ByVal csv As Boolean, ByVal withFileNames As Boolean, ByVal expected As String, ByVal message As String)
        ' The file is named .csv for every row, including the row that picks the other format.
        Dim target = Path.Combine(samples.Folder, "saved.csv")
        ' The handler that answers the save file dialog sets this, and it is asserted once the run
        ' is over.
        Dim onTheWindowsThread As Boolean
        Ui.Run(Sub()
                   StartExtracted(registered:=True)
                   main.TabControl2.SelectedIndex = tab
                   Click(main, "Save_button")
               End Sub, Listing(), SaveAs(csv, withFileNames), Sub(f)
                                                                   ' InvokeRequired is false only when this handler,
                                                                   ' and so the dialog it answers, runs on the thread
                                                                   ' that owns the main window.
                                                                   onTheWindowsThread = Not main.InvokeRequired
                                                                   ' The file answer is built and applied to the same
                                                                   ' form here, so the thread check and the choice of
                                                                   ' target act on one dialog.
                                                                   Ui.ChooseFiles(target)(f)
                                                               End Sub, Ui.Press(DialogResult.OK))
        ' A save dialog on a thread of its own draws text while the window does, which under Mono
        ' corrupts the heap, and the process ends later in the run.
        Assert.True(onTheWindowsThread, "The save dialog is shown on a thread of its own")
        ' Each shown row gives one line in list order. A row reads "number , value", with ",file"
        ' added only when file names were asked for.
        Assert.Equal(expected.Split("|"c), File.ReadAllLines(target))
        ' Only the last text is checked, because the Open, Please Wait and save windows come
        ' before it.
        Assert.Equal(message, Ui.Shown.Last())
        ' Saving must enable the main window again once it is done.
        Assert.True(main.Enabled, "The main window is left disabled")
    End Sub

    <Fact>
    Public Sub ARegisteredCopySaysWhenTheShownListIsEmpty()
        ' No files are added, so the email list is empty and saving shows only the empty-list
        ' message, which OK closes.
        Ui.Run(Sub()
                   main = Ui.StartProgram(registered:=True)
                   Click(main, "Save_button")
               End Sub, Ui.Press(DialogResult.OK))
        Assert.Equal({"Emails list is empty!"}, Ui.Shown)
    End Sub

    <Fact>
    Public Sub ARegisteredCopySavesBothListsBeforeANewRun()
        Dim emails = Path.Combine(samples.Folder, "emails.csv")
        Dim numbers = Path.Combine(samples.Folder, "numbers.csv")
        Ui.Run(Sub()
                   StartExtracted(registered:=True)
                   ' Starting again with results present asks once to save. After Yes, the emails
                   ' go to one chosen file and the numbers to a second, each followed by OK.
                   Click(main, "btnStart")
               End Sub, Listing(), Ui.Press(DialogResult.Yes), Ui.ChooseFiles(emails), Ui.Press(DialogResult.OK), Ui.ChooseFiles(numbers), Ui.Press(DialogResult.OK))
        Assert.Equal({"1 , ann@alpha.com", "2 , bob@beta.org"}, File.ReadAllLines(emails))
        Assert.Equal({"1 , 0800 123 4567"}, File.ReadAllLines(numbers))
        ' The new run still fills the list again from the same file, so the count is 2 rather than
        ' doubled to 4.
        Assert.Equal(2, main.lstEmailList.Items.Count)
    End Sub

    <Fact>
    Public Sub ARegisteredCopySavesBothListsBeforeANewBatchOfFiles()
        Dim emails = Path.Combine(samples.Folder, "emails.txt")
        Dim numbers = Path.Combine(samples.Folder, "numbers.txt")
        Dim more = samples.Text("more.txt", "new@example.com")
        Ui.Run(Sub()
                   StartExtracted(registered:=True)
                   ' Adding a new batch while results are present asks about emails and numbers
                   ' separately, so there are two Yes answers where the new-run case has one.
                   Click(main, "btnAddFiles")
               End Sub, Listing(), Ui.Press(DialogResult.Yes), Ui.ChooseFiles(emails), Ui.Press(DialogResult.OK),
                        Ui.Press(DialogResult.Yes), Ui.ChooseFiles(numbers), Ui.Press(DialogResult.OK), Ui.ChooseFiles(more))
        Assert.Equal({"1 , ann@alpha.com", "2 , bob@beta.org"}, File.ReadAllLines(emails))
        Assert.Equal({"1 , 0800 123 4567"}, File.ReadAllLines(numbers))
        ' The new file's address is appended after the two kept ones, so adding files does not
        ' clear the earlier results.
        Assert.Equal({"ann@alpha.com", "bob@beta.org", "new@example.com"}, Column(main.lstEmailList, 1))
        ' The second question, the one about numbers, must be among the shown texts.
        Assert.Contains("Do You Want To Save Your Extracted Numbers", Ui.Shown)
    End Sub

    <Theory>
    <InlineData("mnuRegister")>
    <InlineData("tlsActivate")>
    Public Sub ActivationSendsTheKeyAndStaysUnregisteredOnARefusal(ByVal button As String)
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   ' Both commands open the Activate window. There the key is sent, the licence
                   ' server refuses it, and the window is then cancelled.
                   Click(main, button)
               End Sub, Ui.Use(Of BuyForm)(Sub(dialog)
                                               dialog.txtKey.Text = "ABCD-1234-EFGH-5678"
                                               dialog.btnActivate.PerformClick()
                                               dialog.btnCancel.PerformClick()
                                           End Sub), Ui.Press(DialogResult.OK))
        ' Only the window title and the refusal appear, with no success message in between.
        Assert.Equal({" Activate", "The licence server did not accept this activation key. This copy stays unregistered."}, Ui.Shown)
        Assert.False(GlobalVariables.IsRegistered)
        ' While the copy is unregistered, Register stays available and Deactivate stays hidden.
        Assert.True(main.mnuRegister.Available)
        Assert.False(main.mnuDeactivate.Available)
    End Sub

    <Fact>
    Public Sub DeactivateChangesNothingWhenTheLicenceServerDoesNotReleaseThisComputer()
        Ui.Run(Sub()
                   main = Ui.StartProgram(registered:=True)
                   ' A registered start swaps the menus, which is checked before the click.
                   Assert.True(main.mnuDeactivate.Available)
                   Assert.False(main.mnuRegister.Available)
                   Click(main, "mnuDeactivate")
               End Sub, Ui.Press(DialogResult.Yes))
        ' Yes is the answer to the question, yet the flag and the menu stay as they were, and no
        ' further message follows.
        Assert.Equal({"Do you want to Un-Register This Software on this Computer?"}, Ui.Shown)
        Assert.True(GlobalVariables.IsRegistered)
        Assert.True(main.mnuDeactivate.Available)
    End Sub

    <Fact>
    Public Sub BuyAndOnlineHelpOpenTheirPagesInTheDefaultBrowser()
        ' A fake xdg-open placed first on PATH appends each address it receives to opened.txt,
        ' which lets the test see which pages were opened.
        Dim browser = Path.Combine(samples.Folder, "bin")
        Dim opened = Path.Combine(samples.Folder, "opened.txt")
        Directory.CreateDirectory(browser)
        ' The script uses LF endings so that its shebang line works in the shell.
        File.WriteAllText(Path.Combine(browser, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & opened & "'" & vbLf)
        ' A colon is the PATH separator on Unix. Putting the folder first makes this script win
        ' over any installed xdg-open.
        Environment.SetEnvironmentVariable("PATH", browser & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' The script must be executable before any click launches it, hence the wait.
        Process.Start(New ProcessStartInfo("chmod", "+x " & Path.Combine(browser, "xdg-open")) With {.UseShellExecute = False}).WaitForExit()
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   For Each button In {"mnuBuyIt", "tlsBuy", "mnuOnlineHelp", "setting_button"}
                       Click(main, button)
                   Next
               End Sub)
        ' The launches run outside the test, so the pause gives all four of them time to append
        ' before the file is read.
        Threading.Thread.Sleep(1000)
        ' Each line is a URI. LocalPath turns a file address into a path on disk.
        Dim pages = File.ReadAllLines(opened).Select(Function(address) New Uri(address).LocalPath).ToArray()
        ' The launches may append in any order, so the names are sorted before two buy pages and
        ' two help pages are expected.
        Assert.Equal({"buy.html", "buy.html", "help.html", "help.html"}, pages.Select(Function(page) Path.GetFileName(page)).OrderBy(Function(name) name))
        ' Every opened page must be a file that exists on disk.
        Assert.All(pages, Sub(page) Assert.True(File.Exists(page), page))
    End Sub

    <Fact>
    Public Sub AboutItShowsTheProgramsTitleVersionAndDescription()
        Dim about As AboutBox1 = Nothing
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   Click(main, "mnuAboutIt")
                   ' The box is read through the project's default form instance, the same one the
                   ' menu shows.
                   about = Global.Email_Extractor_Files_5.My.MyProject.Forms.AboutBox1
                   Assert.True(about.Visible)
                   ' The box is closed inside the run, and its title and labels are still read
                   ' afterwards.
                   about.Close()
               End Sub)
        Assert.Equal("About Email Extractor Files", about.Text)
        Assert.Equal("Version 5.0.0.0", about.LabelVersion.Text)
        Assert.Equal("Finds email addresses and phone numbers in files.", about.TextBoxDescription.Text)
    End Sub

    <Fact>
    Public Sub ExitShowsItsPanelAndNoHidesIt()
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   Click(main, "mnuExit")
                   ' Exit shows the confirmation panel and disables the main table until Cancel
                   ' hides the panel again.
                   Assert.True(main.panelExit.Visible)
                   Assert.False(main.tblMain.Enabled)
                   Click(main, "btnExitCancel")
                   Assert.False(main.panelExit.Visible)
                   Assert.True(main.tblMain.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitApplicationAndClosingTheWindowAskFirst()
        Ui.Run(Sub()
                   main = Ui.StartProgram()
                   ' The button click and the window Close each ask the same question. Cancel to
                   ' both keeps the window visible.
                   Click(main, "ToolStripButton3")
                   main.Close()
                   Assert.True(main.Visible)
               End Sub, Ui.Press(DialogResult.Cancel), Ui.Press(DialogResult.Cancel))
        Assert.Equal({"Do you want to close this application?", "Do you want to close this application?"}, Ui.Shown)
    End Sub
End Class
