' Filters and saves the addresses and phone numbers shown in the main window's list views.
' Filtering runs on a worker thread and reaches the lists only through synchronous Invoke calls.
' Shared fields such as emailArrIndex, itemsCount, emailToAdd, item_count, rowText and sw carry
' each value between a background loop and the small UI-thread method it invokes. A filter first
' copies column 1 into emailArr and AllEmailLst, then clears the rows and re-adds the matches;
' FilterEmails later refilters from AllEmailLst. Saving either builds text in txtEmails and writes
' it as plain text, or writes rows through sw with one Invoke per row, and stopPro lets most loops
' end early.
Imports System.IO
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Email"
    Public Sub FilterEmailEndings()
        AllEmailLst.Clear()
        filterButton = True
        filteredRow = 0
        bufferedRows = 0
        stopPro = False

        emailArrIndex = 0
        ' An empty list closes the processing form and reports before any copy is taken, so
        ' AllEmailLst stays empty.
        If lstEmailList.Items.Count = 0 Then
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
            EmptyMsg("Emails")
            Exit Sub
        End If
        ' The copy must be complete before the clear below, because the matches are re-added from
        ' emailArr after the rows are gone.
        lstEmailList.Invoke(New MethodInvoker(AddressOf email_arr))
        For e As Integer = 0 To lstEmailList.Items.Count - 1
            lstEmailList.Invoke(New MethodInvoker(AddressOf addemail_arr))
            emailArrIndex = emailArrIndex + 1
        Next
        Try
            If frmFilter.check = True Then
                ' The clear happens only when this runs on a thread other than the list's own.
                If lstEmailList.InvokeRequired = True Then
                    lstEmailList.Invoke(New MethodInvoker(AddressOf clear))
                End If
                Dim strContainsAll As String = frmFilter.contain
                Dim sepa() As String = New String() {",", " ", vbCrLf, vbCr, vbLf}
                Dim strContains() As String = strContainsAll.Split(sepa, StringSplitOptions.RemoveEmptyEntries)
                For Each address In emailArr
                    For Each contain As String In strContains
                        ' The jump moves on to the next address once one ending matches, so an
                        ' address reaches lst_emails at most once even when several entries match.
                        If address.EndsWith(contain) Then
                            lst_emails(lstEmailList, i, address)
                            i = i + 1
                            GoTo NextContain
                        End If
                    Next
                    ' stopPro is read only for addresses that matched no entry, because the jump
                    ' above passes over this check.
                    If stopPro = True Then
                        Exit For
                    End If
NextContain:
                Next
                stopBool = True
                If stopBool = True Then
                    ' flushFilteredEmails runs on the UI thread after the loop, whether the loop
                    ' finished or stopped early.
                    lstEmailList.Invoke(New Windows.Forms.MethodInvoker(AddressOf flushFilteredEmails))
                    stopBool = False
                End If
            End If
            If frmFilter.check = False Then
                lstEmailList.Invoke(New MethodInvoker(AddressOf clear))
                Dim strContainsNotAll As String = frmFilter.notcontain
                Dim sepa() As String = New String() {",", " ", vbCrLf, vbCr, vbLf}
                ' An empty notcontain gives no entries, so the inner loop never runs and no
                ' address is kept.
                Dim strContainsNot() As String = strContainsNotAll.Split(sepa, StringSplitOptions.RemoveEmptyEntries)
                For Each address In emailArr
                    For Each contain As String In strContainsNot
                        If address.EndsWith(contain) = False Then
                            lst_emails(lstEmailList, i, address)
                            i = i + 1
                            GoTo NextContainNot
                        End If
                    Next
                    If stopPro = True Then
                        Exit For
                    End If
NextContainNot:
                Next
                stopBool = True
                If stopBool = True Then
                    lstEmailList.Invoke(New Windows.Forms.MethodInvoker(AddressOf flushFilteredEmails))
                    stopBool = False
                End If
            End If
            lblTotalEmails.Text = lstEmailList.Items.Count.ToString
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
        Catch ex As Exception
            ' Any exception still closes frmpro and is otherwise discarded.
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
        End Try

    End Sub
    ''' <summary>
    ''' Reached through Invoke from the worker threads, because frmpro belongs to the UI thread.
    ''' </summary>
    Public Sub close_pro()
        frmpro.Close()
    End Sub
    ''' <summary>
    ''' Runs FilterListedEmails on a new thread and pumps messages with DoEvents until it ends. The
    ''' pump is what lets the worker's synchronous Invoke calls run, since the UI thread is
    ''' otherwise held in this loop. Returns without filtering when the list is empty.
    ''' </summary>
    Public Sub flt_mail()
        If lstEmailList.Items.Count = 0 Then
            Exit Sub
        Else
            Dim te As New Threading.Thread(AddressOf FilterListedEmails)
            te.Start()
            showProcessingForm()
            While te.IsAlive
                System.Windows.Forms.Application.DoEvents()
            End While
        End If
    End Sub
    Public Sub email_arr()
        ReDim emailArr(0 To lstEmailList.Items.Count - 1)
    End Sub
    ''' <summary>
    ''' Also appends to AllEmailLst, which FilterEmails later reads as the full unfiltered set.
    ''' </summary>
    Public Sub addemail_arr()
        ' Column 1 holds the address. emailArrIndex must be below the size set by email_arr.
        emailArr(emailArrIndex) = lstEmailList.Items(emailArrIndex).SubItems(1).Text
        Dim email As String = lstEmailList.Items(emailArrIndex).SubItems(1).Text
        AllEmailLst.Add(email)
    End Sub
    ''' <summary>
    ''' Like FilterEmailEndings, but uses IsValid, so keywords match anywhere in the address and
    ''' both keyword lists apply together. Nothing is filtered unless frmFilter.check is set. With
    ''' it clear, the copy is taken and the processing form is closed, leaving the rows as they
    ''' were.
    ''' </summary>
    Public Sub FilterListedEmails()
        AllEmailLst.Clear()
        filterButton = True
        filteredRow = 0
        bufferedRows = 0
        stopPro = False

        emailArrIndex = 0
        If lstEmailList.Items.Count = 0 Then
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
            EmptyMsg("Emails")
            Exit Sub
        End If
        ' Copies the list through Invoke because the ListView belongs to the UI thread. Invoke is
        ' synchronous, so emailArrIndex is advanced only after addemail_arr has read it for the
        ' current row.
        lstEmailList.Invoke(New MethodInvoker(AddressOf email_arr))
        For e As Integer = 0 To lstEmailList.Items.Count - 1
            lstEmailList.Invoke(New MethodInvoker(AddressOf addemail_arr))
            emailArrIndex = emailArrIndex + 1
        Next

        Try
            If frmFilter.check = True Then
                If lstEmailList.InvokeRequired = True Then
                    lstEmailList.Invoke(New MethodInvoker(AddressOf clear))
                End If
                Dim strContainsAll As String = frmFilter.contain
                Dim strContainsNotAll As String = frmFilter.notcontain
                Dim sepa() As String = New String() {",", " ", vbCrLf, vbCr, vbLf}
                Dim strContains() As String = strContainsAll.Split(sepa, StringSplitOptions.RemoveEmptyEntries)
                Dim strContainsNot() As String = strContainsNotAll.Split(sepa, StringSplitOptions.RemoveEmptyEntries)
                For Each Email As String In emailArr
                    If IsValid(Email, strContains, strContainsNot) = True Then
                        lst_emails(lstEmailList, i, Email)
                        i = i + 1
                    End If
                    If stopPro = True Then
                        Exit For
                    End If
                Next
                stopBool = True
                If stopBool = True Then
                    lstEmailList.Invoke(New MethodInvoker(AddressOf flushFilteredEmails))
                    stopBool = False
                End If
            End If


            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
        Catch ex As Exception
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
        End Try

    End Sub
    ''' <summary>
    ''' Refilters from AllEmailLst, the full set saved by the last copy, so loosening the keywords
    ''' after an earlier filter can bring back rows it had dropped. Rows are rebuilt one at a time
    ''' through add_eml, with emailToAdd and itemsCount as the shared hand-off. Invoke waits, so
    ''' emailToAdd is not overwritten before add_eml reads it.
    ''' </summary>
    Public Sub FilterEmails()
        If lstEmailList.Items.Count = 0 Then
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
            EmptyMsg("Emails")
            Exit Sub
        End If
        filteredRow = 0
        stopPro = False
        bool = False
        file_count = lstEmailList.Items.Count

        ReDim emails(0 To lstEmailList.Items.Count - 1)
        Try
            ' Both boxes blank after trimming is refused with a message; one non-empty box is
            ' enough to filter.
            If frmFilter.contain.Trim = "" And frmFilter.notcontain.Trim = "" Then
                lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
                MsgBox("Please Enter some keywords to Filter List!")
                Exit Sub
            End If
            ' itemsCount must restart at zero right after the clear, because add_eml uses it as
            ' the index of the row it has just added.
            lstEmailList.Invoke(New MethodInvoker(AddressOf clear))
            itemsCount = 0
            Dim strContainsAll As String = frmFilter.contain
            Dim strContainsNotAll As String = frmFilter.notcontain
            Dim sepa() As String = New String() {",", " ", vbCrLf, vbCr, vbLf}
            Dim strContains() As String = strContainsAll.Split(sepa, StringSplitOptions.RemoveEmptyEntries)
            Dim strContainsNot() As String = strContainsNotAll.Split(sepa, StringSplitOptions.RemoveEmptyEntries)
            For Each s In AllEmailLst
                If IsValid(s, strContains, strContainsNot) = True Then
                    emailToAdd = s
                    lstEmailList.Invoke(New MethodInvoker(AddressOf add_eml))
                End If
            Next
            lstEmailList.Invoke(New MethodInvoker(Sub() lblFilteredEmails.Text = lstEmailList.Items.Count))
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
        Catch ex As Exception
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
        End Try

    End Sub
    ''' <summary>
    ''' Adds a row whose text is its 1-based position and whose column 1 is emailToAdd, then scrolls
    ''' it into view; with itemsCount 4, the row text is 5 and the row sits at index 4.
    ''' </summary>
    Public Sub add_eml()
        lstEmailList.Items.Add(itemsCount + 1)
        lstEmailList.Items(itemsCount).SubItems.Add(emailToAdd)
        lstEmailList.Items(itemsCount).EnsureVisible()
        itemsCount = itemsCount + 1
    End Sub

    Private Function IsValid(ByVal email As String, ByVal strContains() As String, ByVal strContainsNot() As String) As Boolean
        For Each contain As String In strContainsNot
            If email.IndexOf(contain) >= 0 Then Return False
        Next
        Dim containFound As Integer = 0
        For Each contain As String In strContains
            If email.ToLower.IndexOf(contain.ToLower) >= 0 Then
                Exit For
            Else
                containFound += 1
            End If
        Next
        If strContains.Length > 0 And containFound = strContains.Length Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

    ''' <summary>
    ''' Writes one line per row into txtEmails: column 1, a comma, then column 3, ending in CRLF.
    ''' Under On Error Resume Next, a row lacking column 3 raises an error inside the Append line,
    ''' which is then skipped, so that row is left out. DoEvents after each row lets a click set
    ''' stopPro, which ends the loop with the rows gathered so far.
    ''' </summary>
    Sub saveEmailsWithFiles(ByVal ActiveEmailsList As ListView)
        On Error Resume Next
        stopPro = False
        Dim lVItem As ListViewItem
        Dim stb As New StringBuilder
        For Each lvItem In ActiveEmailsList.Items
            stb = stb.Append(lvItem.SubItems(1).Text & "," & lvItem.SubItems(3).Text & vbCrLf)
            If stopPro = True Then
                Exit For
            End If
            System.Windows.Forms.Application.DoEvents()
        Next
        txtEmails.Text = stb.ToString
    End Sub

    ''' <summary>
    ''' Joins column 1 of every row, placing the delimiter after each address, the last one
    ''' included; with a comma, rows a@x and b@y give "a@x,b@y,".
    ''' </summary>
    Public Sub saveEmails(ByVal ActiveEmailsList As ListView, ByVal tab As String)
        On Error Resume Next
        stopPro = False
        Dim lVItem As ListViewItem
        Dim stb As New StringBuilder
        For Each lvItem In ActiveEmailsList.Items
            stb = stb.Append(lvItem.SubItems(1).Text & tab)
            If stopPro = True Then
                Exit For
            End If
            System.Windows.Forms.Application.DoEvents()
        Next
        txtEmails.Text = stb.ToString
    End Sub
    Private Sub tlsSaveEmails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlsSaveEmails.Click
        Save_button.PerformClick()
    End Sub
    Private Sub clearEmailsText()
        txtEmails.Text = ""
    End Sub
    ''' <summary>
    ''' Writes txtEmails as plain text to savePath, set earlier by saveDirect, then opens the file
    ''' with the program the shell associates with it.
    ''' </summary>
    Private Sub saveAndOpenEmailsText()
        txtEmails.SaveFile(savePath, RichTextBoxStreamType.PlainText)
        System.Diagnostics.Process.Start(savePath)
    End Sub
    ''' <summary>
    ''' Builds the save text and writes it to savePath with saveDelimiter. It expects to run on a
    ''' worker thread: the clear and the save happen only through Invoke, and only when
    ''' InvokeRequired is true.
    ''' </summary>
    Private Sub writeEmailsText()
        If lstEmailList.Items.Count = 0 Then
            EmptyMsg("Emails")
            Exit Sub
        End If
        Try

            If txtEmails.InvokeRequired = True Then
                txtEmails.Invoke(New MethodInvoker(AddressOf clearEmailsText))
            End If
            System.Windows.Forms.Application.DoEvents()
            If frmSave.chkSaveFileName.Checked = False Then
                saveEmails(lstEmailList, saveDelimiter)
            Else
                saveEmailsWithFiles(lstEmailList)
            End If
            If txtEmails.InvokeRequired = True Then
                txtEmails.Invoke(New MethodInvoker(AddressOf saveAndOpenEmailsText))
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub
    Private Sub saveDirect(ByVal delChar As String, ByVal filterStr As String)
        Try
            Dim tempfilename As String = ""
            ' FileName is cleared first, so a cancelled dialog leaves it empty rather than holding
            ' the previous choice.
            SaveFileDialog1.FileName = ""
            SaveFileDialog1.Filter = filterStr
            SaveFileDialog1.ShowDialog()
            tempfilename = SaveFileDialog1.FileName
            ' An empty name means the dialog was cancelled. saveDelimiter and savePath are kept for
            ' the threaded save path in writeEmailsText and saveAndOpenEmailsText.
            If tempfilename <> "" Then
                saveDelimiter = delChar
                savePath = tempfilename
                loadEmails(delChar, tempfilename)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Does nothing when already on the list's thread; from another thread it runs save_csv on the
    ''' UI thread and waits.
    ''' </summary>
    Public Sub save_csvthread()
        If lstEmailList.InvokeRequired Then
            lstEmailList.Invoke(New MethodInvoker(AddressOf save_csv))
        End If
    End Sub

    ''' <summary>
    ''' Writes entry item_count of emails through sw, which must already be open, as save_csv opens
    ''' it.
    ''' </summary>
    Public Sub insert()

        sw.WriteLine(emails(item_count))
    End Sub
    ''' <summary>
    ''' Builds the line "text , column 1 , column 2" for row item_count into rowText, for insertings
    ''' to write.
    ''' </summary>
    Public Sub readRowText()
        rowText = lstEmailList.Items(item_count).Text & " , " & lstEmailList.Items(item_count).SubItems(1).Text & " , " & lstEmailList.Items(item_count).SubItems(2).Text

    End Sub
    ''' <summary>
    ''' From another thread, rowText is filled on the UI thread before it is written. On the UI
    ''' thread, rowText is written as it was last filled.
    ''' </summary>
    Sub insertings(ByVal ls As ListView)
        If ls.InvokeRequired Then
            Dim d As New inserting(AddressOf readRowText)
            Me.Invoke(d, New Object() {ls})
        End If
        sw.WriteLine(rowText)
    End Sub

    Sub notFileName()
        sw.WriteLine(lstList.Items(item_count).Text & " , " & lstList.Items(item_count).SubItems(1).Text)
    End Sub


    Public Sub writeRowWithFile()

        If lstList.Items(item_count).SubItems.Count > 2 Then
            sw.WriteLine(lstList.Items(item_count).Text & " , " & lstList.Items(item_count).SubItems(1).Text & "," & lstList.Items(item_count).SubItems(2).Text)
        Else
            sw.WriteLine(lstList.Items(item_count).Text & " , " & lstList.Items(item_count).SubItems(1).Text)
        End If
    End Sub
    ''' <summary>
    ''' Any error from Close is ignored, so the save can carry on.
    ''' </summary>
    Public Sub hideProcessingForm()
        Try
            frmpro.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows frmpro and keeps it above other windows while rows are written; errors are ignored.
    ''' </summary>
    Public Sub showProcessingOnTop()
        Try

            frmpro.Visible = True
            frmpro.TopMost = True
        Catch ex As Exception

        End Try
    End Sub
    Public Sub strbuilder()
        stb.Append(lstEmailList.Invoke(New MethodInvoker(AddressOf writeRowWithFile)))

    End Sub
    ''' <summary>
    ''' Asks for a file, then writes every row of lstList through sw, with one Invoke of notFileName
    ''' or writeRowWithFile per row and item_count as the shared row index. The order of the filter
    ''' puts the format chosen in frmSave first in the dialog. OpenTextFileWriter is called with
    ''' append True, so an existing file keeps its content and the rows go after it.
    ''' </summary>
    Private Sub save_csv()
        lstList.Invoke(New MethodInvoker(AddressOf hideProcessingForm))
        Dim txtSaveDilog As New SaveFileDialog
        If frmSave.csv Then
            txtSaveDilog.Filter = "Excel Document(*.csv)|*.csv|Text Document (*.txt)|*.txt"
        ElseIf frmSave.txt Then
            txtSaveDilog.Filter = "Text Document (*.txt)|*.txt|Excel Document(*.csv)|*.csv"

        Else
            txtSaveDilog.Filter = "Excel Document(*.csv)|*.csv|Text Document (*.txt)|*.txt"

        End If
        item_count = 0
        stopPro = False

        Dim result As DialogResult = txtSaveDilog.ShowDialog
        If result = DialogResult.OK Then
            lstList.Invoke(New MethodInvoker(AddressOf showProcessingOnTop))
            ReDim emails(0 To lstList.Items.Count - 1)
            Dim tempfilename As String = txtSaveDilog.FileName
            sw = My.Computer.FileSystem.OpenTextFileWriter(tempfilename, True)

            stb = New System.Text.StringBuilder
            ' Without file names, each line is "index , address". With them, writeRowWithFile adds
            ' the file column when the row has one.
            If frmSave.fileName = False Then
                ' The For loop counts with the field item_count, which is what the invoked methods
                ' read; stopPro ends the loop after the current row.
                For item_count = 0 To lstList.Items.Count - 1
                    lstList.Invoke(New MethodInvoker(AddressOf notFileName))
                    If stopPro = True Then
                        Exit For
                    End If
                Next

            End If
            If frmSave.fileName = True Then
                For item_count = 0 To lstList.Items.Count - 1
                    lstList.Invoke(New MethodInvoker(AddressOf writeRowWithFile))
                    If stopPro = True Then
                        Exit For
                    End If
                Next
            End If

            ' The writer is closed before the message, so the file is complete when the user is
            ' told it was saved.
            sw.Close()
            lstList.Invoke(New MethodInvoker(AddressOf close_pro))
            lstList.Invoke(New MethodInvoker(AddressOf message))
        End If
        ' Cancel only closes the processing form; nothing is written.
        If result = DialogResult.Cancel Then
            lstList.Invoke(New MethodInvoker(AddressOf close_pro))
        End If

    End Sub
    ''' <summary>
    ''' From another thread this posts itself to the window's thread with BeginInvoke and returns at
    ''' once; on that thread it calls save_txtNewLine directly.
    ''' </summary>
    Private Sub queueSave_txtNewLine()
        If lstEmailList.InvokeRequired Then
            Dim d As New MethodInvoker(AddressOf queueSave_txtNewLine)
            Me.BeginInvoke(d)
        Else
            save_txtNewLine()
        End If
    End Sub
    ''' <summary>
    ''' Runs save_txtNewLine on the list's thread and waits, and only when called from another
    ''' thread.
    ''' </summary>
    Private Sub save_txtNewLinethread()
        If lstEmailList.InvokeRequired Then
            lstEmailList.Invoke(New MethodInvoker(AddressOf save_txtNewLine))
        End If
    End Sub
    ''' <summary>
    ''' Like save_csv, but it always uses writeRowWithFile, offers only .txt, and never checks
    ''' stopPro. An existing file is appended to.
    ''' </summary>
    Private Sub save_txtNewLine()
        Dim txtSaveDilog As New SaveFileDialog
        lstList.Invoke(New MethodInvoker(AddressOf hideProcessingForm))
        txtSaveDilog.Filter = "Text Document (*.txt)|*.txt"


        Dim result As DialogResult = txtSaveDilog.ShowDialog
        If result = DialogResult.OK Then
            lstList.Invoke(New MethodInvoker(AddressOf showProcessingOnTop))
            ReDim emails(0 To lstList.Items.Count - 1)
            Dim tempfilename As String = txtSaveDilog.FileName
            sw = My.Computer.FileSystem.OpenTextFileWriter(tempfilename, True)


            For item_count = 0 To lstList.Items.Count - 1
                lstList.Invoke(New MethodInvoker(AddressOf writeRowWithFile))
            Next
            sw.Close()
            lstList.Invoke(New MethodInvoker(AddressOf close_pro))
            lstList.Invoke(New MethodInvoker(AddressOf message))
        End If

    End Sub

    ''' <summary>
    ''' Tab 0 is the email tab, so its message names emails; any other tab names numbers.
    ''' </summary>
    Public Sub message()
        If TabControl2.SelectedIndex = 0 Then
            MsgBox("Extracted Emails are saved successfully")
        Else
            MsgBox("Extracted Numbers are saved successfully")
        End If
    End Sub
    Public Sub saveDirectWithName()
        If TabControl2.SelectedIndex = 0 Then
            lstList = lstEmailList
        Else
            lstList = lstPhoneList
        End If
        ' Each save runs on the window's thread, as the save dialog does: a dialog on a thread of
        ' its own lays out and draws text while the window does, and under Mono that corrupts the
        ' heap, since the text engine is shared by every thread. frmSave closes after the save.
        If frmSave.csv_radio.Checked = True Then
            save_csv()
        End If

        If frmSave.nlv_radio.Checked = True Then
            save_txtNewLine()
        End If
    End Sub
    ''' <summary>
    ''' Builds the text in txtEmails on the calling thread, saves it as plain text to tempfilename
    ''' and opens it; any error is shown as a message. newChar applies only when chkSaveFileName is
    ''' clear, since saveEmailsWithFiles always uses a comma.
    ''' </summary>
    Private Sub loadEmails(ByVal newChar As String, ByVal tempfilename As String)
        If lstEmailList.Items.Count = 0 Then
            EmptyMsg("Emails")
            Exit Sub
        End If
        Try

            txtEmails.Text = ""
            System.Windows.Forms.Application.DoEvents()
            If frmSave.chkSaveFileName.Checked = False Then
                saveEmails(lstEmailList, newChar)
            Else
                saveEmailsWithFiles(lstEmailList)
            End If
            txtEmails.SaveFile(tempfilename, RichTextBoxStreamType.PlainText)
            Process.Start(tempfilename)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saving needs registration. For a registered user, the labels of frmSave are set for the
    ''' active tab, the email tab 0 or the phone tab, and frmSave is shown modally once the list is
    ''' known to have rows. Otherwise the user is asked, and Yes opens the registration form.
    ''' </summary>
    Private Sub mnuPreviewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreviewReport.Click
        If GlobalVariables.IsRegistered = True Then

            If TabControl2.SelectedIndex = 0 Then
                If lstEmailList.Items.Count = 0 Then
                    EmptyMsg("Emails")
                    Exit Sub
                End If
                frmSave.formname = " Save Extracted Emails"
                frmSave.formbtn = "Save Emails"
                frmSave.formlabel = "Save Extracted Emails As :"

            Else
                If lstPhoneList.Items.Count = 0 Then
                    EmptyMsg("Phone Numbers")
                    Exit Sub
                End If
                frmSave.formname = " Save Extracted Numbers"
                frmSave.formbtn = "Save Numbers"
                frmSave.formlabel = "Save Extracted Numbers As :"
            End If

            frmSave.ShowDialog()

        Else
            If GlobalVariables.IsRegistered = False And MessageBox.Show("You are not registered user. Results can be saved after registration." & vbCrLf & "Please purchase the activation key." & vbCrLf & "Do you want to register now ?", "Regitration Required", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                GlobalClass.ShowRegistrationForm(BuyForm)
            Else

            End If
        End If

    End Sub

    Private Sub Quitbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        showExit()
    End Sub


    Private Sub setting_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setting_button.Click
        GlobalClass.Help()
    End Sub

    ''' <summary>
    ''' Tab 0 removes duplicate emails; any other tab removes duplicate numbers.
    ''' </summary>
    Private Sub mnuRemoveDuplicates_Click(sender As Object, e As EventArgs) Handles mnuRemoveDuplicates.Click
        If TabControl2.SelectedIndex = 0 Then
            removeDuplicateEmails()
        Else
            removeDuplicateNumbers()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds lstPhoneList from UniqueNumbersList, taking the columns index, number, file name
    ''' and full path from each key and value. Equal counts in AllNumbersList and UniqueNumbersList
    ''' are taken to mean there is nothing to remove.
    ''' </summary>
    Sub removeDuplicateNumbers()
        If lstPhoneList.Items.Count = 0 Then
            EmptyMsg("Numbers")
            Exit Sub
        End If
        If AllNumbersList.Count = UniqueNumbersList.Count Then
            MessageBox.Show("No duplicate Numbers found!", "No duplicate Number", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        lstPhoneList.Items.Clear()
        Dim TotalNumbers As Integer = UniqueNumbersList.Count
        Dim tempCount As Integer = TotalNumbers
        ' Rows are added in batches of at most 650, with DoEvents after each batch to keep the
        ' window responsive.
        If TotalNumbers > 650 Then
            TotalNumbers = 650
        End If
        Dim loopCount As Integer = 0, iStart As Integer = 1
        Dim li As New List(Of ListViewItem), j As Integer = 0
        For Each numberPair As KeyValuePair(Of String, String) In UniqueNumbersList
            li.Add(New ListViewItem(iStart))
            li(j).SubItems.Add(numberPair.Key)
            li(j).SubItems.Add(System.IO.Path.GetFileName(numberPair.Value))
            li(j).SubItems.Add(numberPair.Value)
            j += 1
            iStart += 1
            If j = TotalNumbers Then
                lstPhoneList.Items.AddRange(li.ToArray)
                j = 0
                li = New List(Of ListViewItem)
                loopCount += 1
                ' After each batch, the batch size shrinks once to the remainder when a full batch
                ' would pass the total. With 1400 numbers there are batches of 650 and 650, then
                ' 1400 minus 2 times 650 gives 100 for the last.
                If ((loopCount + 1) * TotalNumbers) > tempCount Then
                    TotalNumbers = tempCount - (loopCount * TotalNumbers)
                End If
                Application.DoEvents()
            End If
        Next
    End Sub
End Class
