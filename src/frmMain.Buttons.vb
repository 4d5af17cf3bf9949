' Event handlers and helpers behind the main form's buttons, check boxes and toolbar. Extraction
' starts from btnStart_Click or tlsExtract_Click, which can save and clear the current email and
' phone lists and then call initiated; initiated runs initiateAllProcess on an STA thread, shows a
' modal processing or progress form, and pumps messages until that thread ends. Removing a filter
' and flushing filtered rows happen on worker threads, which pass batches of ListViewItems to
' lstEmailList through Invoke. These share the form-level buffer iList and several counters that
' must be reset before each run. The file-type check boxes are kept exclusive of the "all files"
' and "load only" modes, and releaseObjects quits and releases the Office COM instances.
Imports System.Security.AccessControl
Imports System.Reflection
Imports System.Management
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Office application is quit, its COM wrapper released and a collection forced so that
    ''' the out-of-process application can exit. A step that fails is passed over, so every
    ''' application is still quit and dropped.
    ''' </summary>
    Sub releaseObjects()
        On Error Resume Next

        If oWord IsNot Nothing Then
            oWord.Quit(False)
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oWord)
            oWord = Nothing
            ' WaitForPendingFinalizers blocks until the finalizers queued by the collection have
            ' run, so this wrapper's COM references are gone before the next application is
            ' handled.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
        If oWordTemp IsNot Nothing Then
            oWordTemp.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oWordTemp)
            oWordTemp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If

        If oPub IsNot Nothing Then
            oPub.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oPub)
            oPub = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
        If oExcel IsNot Nothing Then
            ' IgnoreRemoteRequests is set back to False before quitting, so this instance is not
            ' left ignoring requests from other applications.
            oExcel.IgnoreRemoteRequests = False
            oExcel.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
        If oPDF IsNot Nothing Then
            ' Unlike the others, oPDF is not quit or passed to ReleaseComObject; the reference is
            ' only dropped.
            oPDF = Nothing
        End If
        If oPPT IsNot Nothing Then
            oPPT.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oPPT)
            oPPT = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
    End Sub

  
    Private Sub cmdStop_Click(sender As Object, e As EventArgs)
        Dim msg As DialogResult
        ' MsgBox returns a MsgBoxResult, which is stored here in a DialogResult. The comparison
        ' still holds because Yes has the value 6 in both enumerations. Only Yes sets stopPro, and
        ' nothing here sets it back to False.
        msg = MsgBox("Do you want to Stop the process!!", MsgBoxStyle.YesNo, "Stop Process")
        If msg = MsgBoxResult.Yes Then stopPro = True
    End Sub

    

    Private Sub btnCancelSer_Click(sender As Object, e As EventArgs) Handles btnCancelSer.Click
        panelSearchDir.Visible = False
        onOffPanelWhileProcessing(True)
    End Sub

    Private Sub chkWordFiles_CheckedChanged(sender As Object, e As EventArgs) Handles chkWordFiles.CheckedChanged
        allFileOff(chkWordFiles)
    End Sub
    ''' <summary>
    ''' Checking any single file type clears both the "all files" and "load only" modes. Unchecking
    ''' a type does nothing, so the user can end up with no type selected.
    ''' </summary>
    Public Sub allFileOff(ByVal chkType As CheckBox)
        If chkType.Checked Then
            chkAllFilesSerOn.Checked = False
            chkLoadOnly.Checked = False
        End If
    End Sub
    Private Sub chkExcelFiles_CheckedChanged(sender As Object, e As EventArgs) Handles chkExcelFiles.CheckedChanged
        allFileOff(chkExcelFiles)
    End Sub
    Private Sub chkPowerpointFiles_CheckedChanged(sender As Object, e As EventArgs) Handles chkPowerpointFiles.CheckedChanged
        allFileOff(chkPowerpointFiles)
    End Sub

    Private Sub chkTextFiles_CheckedChanged(sender As Object, e As EventArgs) Handles chkTextFiles.CheckedChanged
        allFileOff(chkTextFiles)
    End Sub

    Private Sub chkPDFFiles_CheckedChanged(sender As Object, e As EventArgs) Handles chkPDFFiles.CheckedChanged
        allFileOff(chkPDFFiles)
    End Sub

    Private Sub chkPublisherFiles_CheckedChanged(sender As Object, e As EventArgs) Handles chkPublisherFiles.CheckedChanged
        allFileOff(chkPublisherFiles)
    End Sub

    Private Sub chkLoadOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkLoadOnly.CheckedChanged
        ' Clearing each type box raises that box's CheckedChanged handler, which calls allFileOff.
        ' allFileOff only acts on a box that is being checked, so these handlers do not bounce
        ' back and forth. cmbLoadOnly is enabled only while this box is checked.
        If chkLoadOnly.Checked Then
            chkAllFilesSerOn.Checked = False
            chkWordFiles.Checked = False
            chkExcelFiles.Checked = False
            chkPowerpointFiles.Checked = False
            chkPDFFiles.Checked = False
            chkPublisherFiles.Checked = False
            chkTextFiles.Checked = False
            cmbLoadOnly.Enabled = True
        Else
            cmbLoadOnly.Enabled = False
        End If
    End Sub

    Private Sub chkAllFilesSerOn_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllFilesSerOn.CheckedChanged
        ' This mirrors chkLoadOnly_CheckedChanged: "all files" excludes "load only" and every
        ' single-type box. Unchecking it leaves the other boxes as they are.
        If chkAllFilesSerOn.Checked Then
            chkLoadOnly.Checked = False
            chkWordFiles.Checked = False
            chkExcelFiles.Checked = False
            chkPowerpointFiles.Checked = False
            chkPDFFiles.Checked = False
            chkPublisherFiles.Checked = False
            chkTextFiles.Checked = False
        End If
    End Sub
    Private Sub btnChangeFolder_Click(sender As Object, e As EventArgs) Handles btnChangeFolder.Click
        panelSearchDir.Visible = False
        AddFolderToList()
    End Sub
    Public Sub lstViewResize()
        ' Each statement that fails, for example one naming a column index the list does not have,
        ' is skipped, and the remaining widths are still set.
        On Error Resume Next
        ' Widths are fractions of the form width. At Me.Width = 1000, column 0 gets 310, columns
        ' 2, 3 and 5 get 150 each, and the two email columns get 300 each. The Double product is
        ' converted to the Integer Width. Columns 1 and 4 of lstFiles keep their own widths.
        lstFiles.Columns(0).Width = (Me.Width * 0.31)
        lstFiles.Columns(2).Width = (Me.Width * 0.15)
        lstFiles.Columns(3).Width = (Me.Width * 0.15)
        lstFiles.Columns(5).Width = (Me.Width * 0.15)
        lstEmailList.Columns(1).Width = (Me.Width * 0.3)
        lstEmailList.Columns(2).Width = (Me.Width * 0.3)
    End Sub
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        lstViewResize()
    End Sub
    Private Sub My_BgWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles My_BgWorker.DoWork
        ' BackgroundWorker raises DoWork on a thread-pool thread, so startAnalyzingFiles runs here
        ' away from the UI thread.
        startAnalyzingFiles()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        ' CheckResitered runs after ShowRegistrationForm returns, so the registration state is
        ' read again after the user had the chance to register.
        ShowRegistrationForm(BuyForm)
        CheckResitered()
    End Sub
    Private Sub mnuRegister_Click(sender As Object, e As EventArgs) Handles mnuRegister.Click
        ShowRegistrationForm(BuyForm)
        CheckResitered()
    End Sub
    Private Sub btnTheme_Click(sender As Object, e As EventArgs)
        With dlgColour
            ' .Color is seeded with the current back colour. If the dialog is cancelled and Color
            ' stays the same, that colour is applied again, because the ShowDialog result is not
            ' checked.
            .Color = Me.BackColor
            .ShowDialog()
            Me.BackColor = .Color
            panelExit.BackColor = .Color
            panelSearchDir.BackColor = .Color
            AboutBox1.BackColor = .Color
            AboutBox1.TextBoxDescription.BackColor = .Color
            BuyForm.BackColor = .Color
        End With
    End Sub
 
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        ' totalFiles is a shared field and is set before the empty check, so it holds 0 even when
        ' the method returns early.
        totalFiles = lstFiles.Items.Count
        If totalFiles = 0 Then
            MsgBox("Please add some files first!")
            Return
        End If
        AllNumbersList.Clear()
        NumOfRow = 0
        AllEmails_perFile = 0
        ' The save prompt appears only when either result list has rows. Cancel leaves everything
        ' untouched and starts nothing. No falls through to the clearing below. Yes saves only for
        ' a registered user.
        If lstEmailList.Items.Count >= 1 Or lstPhoneList.Items.Count >= 1 Then
            Dim msg As MsgBoxResult = MsgBox("Do you want to save extracted Lists Before start?", MsgBoxStyle.YesNoCancel, "Save extracted emails?")
            If msg = MsgBoxResult.Yes Then
                If IsRegistered = True Then
                    ' The emptiness check looks only at the list on the selected tab. For example,
                    ' with the Emails tab selected, 0 emails and 5 phone numbers, the message
                    ' appears and the method exits: nothing is saved, nothing is cleared, and
                    ' extraction does not start.
                    If TabControl2.SelectedIndex = 0 Then
                        If lstEmailList.Items.Count = 0 Then
                            EmptyMsg("Emails")
                            Exit Sub
                        End If
                    Else
                        If lstPhoneList.Items.Count = 0 Then
                            EmptyMsg("Phone Numbers")
                            Exit Sub
                        End If
                    End If

                    If lstEmailList.Items.Count > 0 Then
                        TabControl2.SelectedTab = TabPage3
                        ' lstList is the shared target that save_csv reads, so it must be set to
                        ' the list being saved before each call. The matching tab is selected
                        ' first.
                        lstList = lstEmailList
                        save_csv()
                        lstList.Items.Clear()
                    End If
                    If lstPhoneList.Items.Count > 0 Then
                        TabControl2.SelectedTab = TabPage4
                        lstList = lstPhoneList
                        save_csv()
                        lstList.Items.Clear()
                    End If
                ElseIf IsRegistered = False And MessageBox.Show("You are not registered user. Results can be saved after registration." & vbNewLine & "Please purchase the activation key." + vbNewLine + "Do you want to register now ?", "Regitration Required", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    ShowRegistrationForm(BuyForm)
                Else

                End If

            ElseIf msg = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            lstPhoneList.Items.Clear()
            lstEmailList.Items.Clear()
        End If
        ' initiated does not return until the extraction thread has finished.
        initiated()
    End Sub
    Sub initiated()
        ' SetApartmentState has to be called before Start, and it throws once the thread is
        ' running. The thread is made STA before it starts.
        Dim T As New Threading.Thread(AddressOf initiateAllProcess)
        T.SetApartmentState(Threading.ApartmentState.STA)
        T.Start()
        ' Exactly one file shows the processing form, with progOption True. More than one file
        ' shows the progress form, with progOption False. Both are shown after the worker has
        ' already started.
        If lstFiles.Items.Count = 1 Then
            progOption = True
            showProcessingForm()
        End If
        If lstFiles.Items.Count > 1 Then
            progOption = False
            showProgressForm()
        End If
        ' The UI thread keeps processing messages instead of blocking on the thread. A blocked UI
        ' thread could not service the Invoke calls that worker code makes back to the form.
        While T.IsAlive
            Application.DoEvents()
        End While
    End Sub
    Private Sub EmptyMsg(str As String)
        ' For example, EmptyMsg("Phone Numbers") shows "Phone Numbers list is empty!" with the
        ' title "Phone Numbers Emails List".
        MsgBox(str + " list is empty!", MsgBoxStyle.Critical, str + " Emails List")
    End Sub
    Private Sub Save_button_Click(sender As Object, e As EventArgs) Handles Save_button.Click
        If IsRegistered = True Then
            If TabControl2.SelectedIndex = 0 Then
                If lstEmailList.Items.Count = 0 Then
                    EmptyMsg("Emails")
                    Exit Sub
                End If
                ' The captions are set on frmSave before ShowDialog, so the dialog opens with the
                ' wording for the list on the selected tab.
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

        ElseIf IsRegistered = False And _
            MessageBox.Show("You are not registered user. Results can be saved after registration." & vbNewLine & _
                              "Please purchase the activation key." + vbNewLine + _
                              "Do you want to register now ?", "Regitration Required", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ShowRegistrationForm(BuyForm)
        Else
        End If
    End Sub
    Private Sub filter_button_Click(sender As Object, e As EventArgs) Handles filter_button.Click
        ' This resets the shared filter state that FilterEmailsCall works from. ReDim emails(0)
        ' leaves a one-element array with index 0, and all counters restart at zero.
        filterButton = False
        file_count = 0
        i = 0
        ReDim emails(0)
        c = 0
        itemsCount = 0
        itemsCount2 = 0
        a = 0
        FilterEmailsCall()
    End Sub
    Sub startRemoveFilter()
        Dim thread As New Threading.Thread(AddressOf removeFilter)
        thread.Start()
        ' frmpro is not created here, so it must already exist. ShowDialog blocks until
        ' removeFilter closes the form through close_pro. The IsAlive check afterwards pumps
        ' messages only once; it does not wait for the thread.
        frmpro.Width = 277
        frmpro.ShowDialog()
        If thread.IsAlive Then Application.DoEvents()
    End Sub
    Sub addCollectedEmail()
        ' The row number text is itemsCount + 1, and Items.Item(itemsCount) addresses the row just
        ' added. For example, with 3 rows and itemsCount = 3, the row shows "4" and is index 3,
        ' then itemsCount becomes 4.
        lstEmailList.Items.Add(itemsCount + 1)
        lstEmailList.Items.Item(itemsCount).SubItems.Add(AllEmailLst.Item(allemail_list).ToString)
        lstEmailList.Items(itemsCount).EnsureVisible()
        itemsCount += 1
    End Sub
    Sub removeFilter()
        Try
            iList.Clear()
            frmFilter.txtContains.Text = ""
            frmFilter.txtNotContains.Text = ""
            ' removeFilter runs on the thread started by startRemoveFilter, so InvokeRequired is
            ' true there and the clear is marshalled to the list's thread.
            If lstEmailList.InvokeRequired Then lstEmailList.Invoke(New MethodInvoker(AddressOf clear))

            ' itemsCount1 is the index within the current batch and is reset by addRange.
            ' itemsCount2 is the running row number. Assuming itemsCount1 starts at 0, 1500 emails
            ' are flushed at 700 and 1400, and the last 100 go through the call after the loop.
            For Each collectedEmail In AllEmailLst
                iList.Add(New ListViewItem(itemsCount2 + 1))
                iList.Item(itemsCount1).SubItems.Add(collectedEmail)


                itemsCount1 += 1
                itemsCount2 += 1
                If itemsCount1 Mod 700 = 0 Then lstEmailList.Invoke(New MethodInvoker(AddressOf addRange))
            Next
            lstEmailList.Invoke(New MethodInvoker(AddressOf addRange))
            ' Closing the processing form releases the ShowDialog in startRemoveFilter. If an
            ' exception is caught below, this line is never reached.
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    Sub addRange()

        ' addRange is always invoked on the list's thread. A new iList replaces the old one rather
        ' than clearing it, and itemsCount1 is reset to 0, so iList.Item(itemsCount1) in
        ' removeFilter again points at the item just added.
        lstEmailList.Items.AddRange(iList.ToArray)
        lstEmailList.Items(lstEmailList.Items.Count - 1).EnsureVisible()
        Application.DoEvents()
        iList = New List(Of ListViewItem)
        itemsCount1 = 0
    End Sub
    Sub stopProcessing()
        frmprocessing.process = True
    End Sub
    Private Sub tlsAddFiles_Click(sender As Object, e As EventArgs) Handles tlsAddFiles.Click
        AddFilesToList()
    End Sub

    Private Sub tlsAddFolders_Click(sender As Object, e As EventArgs) Handles tlsAddFolders.Click
        AddFolderToList()
    End Sub

    Private Sub tlsClearFiles_Click(sender As Object, e As EventArgs) Handles tlsClearFiles.Click
        clearAll(lstFiles, "Do you want to clear all files from the List!!")
    End Sub

    Private Sub btnClearEmails_Click(sender As Object, e As EventArgs) Handles btnClearEmails.Click
        Dim msg As DialogResult
        ' Both lists and all five counters are cleared together. Assigning the Integer 0 to Text
        ' shows "0".
        msg = MsgBox("Do you want to clear all Extracted from the List!!", MsgBoxStyle.YesNo, "Clear Emails List")
        If msg = MsgBoxResult.Yes Then
            lstEmailList.Items.Clear()
            lstPhoneList.Items.Clear()
            lblUniqueEmails.Text = 0
            lblTotalEmails.Text = 0
            lblDuplicateEmails.Text = 0
            lblFilteredEmails.Text = 0
            lblTotalNumbers.Text = 0
        End If

    End Sub
    Sub clearResultList(lst As ListView, str As String)
        ' An empty list gets only the message and no confirmation. On Yes, all five counters are
        ' zeroed even though only this one list is cleared, so clearing phone numbers also zeroes
        ' the email counters while the email rows remain.
        If lst.Items.Count = 0 Then
            EmptyMsg(str)
            Exit Sub
        End If
        Dim msg As DialogResult
        msg = MsgBox("Do you want to clear all " + str + " from the List!!", MsgBoxStyle.YesNo, "Clear Emails List")
        If msg = MsgBoxResult.Yes Then
            lst.Items.Clear()
            lblUniqueEmails.Text = 0
            lblTotalEmails.Text = 0
            lblDuplicateEmails.Text = 0
            lblFilteredEmails.Text = 0
            lblTotalNumbers.Text = 0
        End If
    End Sub
    Private Sub tlsClearEmails_Click(sender As Object, e As EventArgs) Handles tlsClearEmails.Click
        ' Tab index 0 is the email list, and any other index is the phone list.
        ' tlsFilterEmails_Click below uses the same rule.
        If TabControl2.SelectedIndex = 0 Then
            clearResultList(lstEmailList, "Emails")
        Else
            clearResultList(lstPhoneList, "Phone Numbers")
        End If
    End Sub
    Private Sub tlsFilterEmails_Click(sender As Object, e As EventArgs) Handles tlsFilterEmails.Click
        If TabControl2.SelectedIndex = 0 Then
            FilterEmailsCall()
        Else
            FilterNumbersCall()
        End If
    End Sub
    Private Sub tlsBuy_Click(sender As Object, e As EventArgs) Handles tlsBuy.Click
        Buy()
    End Sub
    Private Sub tlsActivate_Click(sender As Object, e As EventArgs) Handles tlsActivate.Click
        ShowRegistrationForm(BuyForm)
        CheckResitered()
    End Sub
    Private Sub tlsExtract_Click(sender As Object, e As EventArgs) Handles tlsExtract.Click
        ' This follows the same path as btnStart_Click, except that AllNumbersList, NumOfRow and
        ' AllEmails_perFile are not reset before initiated runs.
        totalFiles = lstFiles.Items.Count
        If totalFiles = 0 Then
            MsgBox("Please add some files first!")
            Return
        End If
        If lstEmailList.Items.Count >= 1 Or lstPhoneList.Items.Count >= 1 Then
            Dim msg As MsgBoxResult = MsgBox("Do you want to save extracted Lists Before start?", MsgBoxStyle.YesNoCancel, "Save extracted emails?")
            If msg = MsgBoxResult.Yes Then
                If IsRegistered = True Then
                    If TabControl2.SelectedIndex = 0 Then
                        If lstEmailList.Items.Count = 0 Then
                            EmptyMsg("Emails")
                            Exit Sub
                        End If
                    Else
                        If lstPhoneList.Items.Count = 0 Then
                            EmptyMsg("Phone Numbers")
                            Exit Sub
                        End If
                    End If

                    If lstEmailList.Items.Count > 0 Then
                        TabControl2.SelectedTab = TabPage3
                        lstList = lstEmailList
                        save_csv()
                        lstList.Items.Clear()
                    End If
                    If lstPhoneList.Items.Count > 0 Then
                        TabControl2.SelectedTab = TabPage4
                        lstList = lstPhoneList
                        save_csv()
                        lstList.Items.Clear()
                    End If
                ElseIf IsRegistered = False And MessageBox.Show("You are not registered user. Results can be saved after registration." & vbNewLine & "Please purchase the activation key." + vbNewLine + "Do you want to register now ?", "Regitration Required", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    ShowRegistrationForm(BuyForm)
                Else

                End If

            ElseIf msg = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            lstPhoneList.Items.Clear()
            lstEmailList.Items.Clear()
        End If
        initiated()
    End Sub
    Sub showProcessingForm()
        Try
            ' A new frmprocessing is created on each call and stored in the shared frmpro, so
            ' later calls on frmpro reach this instance. ShowDialog blocks until the form closes.
            frmpro = New frmprocessing()
            frmpro.ShowDialog()
        Catch ex As Exception
            frmpro.Close()
        End Try
    End Sub
    Sub startEmailEndingFilter()
        ' An empty email list starts no thread and shows no form. Otherwise the filter thread
        ' starts before the modal form, and the single DoEvents afterwards does not wait for it.
        If lstEmailList.Items.Count = 0 Then Exit Sub
        Dim thread As New Threading.Thread(AddressOf FilterEmailEndings)
        thread.Start()
        showProcessingForm()
        If thread.IsAlive Then Application.DoEvents()
    End Sub
    Private Sub clear()
        lstEmailList.Items.Clear()
    End Sub
    Private Sub copyEmailRow()
        ' Sub-item 1 is the email text, because column 0 holds the row number. emails must already
        ' be sized past index c.
        emails(c) = lstEmailList.Items(c).SubItems(1).Text
    End Sub
    Sub updateFilterProgress()
        frmP.pbFiles.Value = i
        ' For example, with i = 3 and file_count = 8, 300 / 8 = 37.5, and Math.Round's to-even
        ' rounding gives "38 %". The progress bar Value must lie within its Minimum and Maximum.
        frmP.lblProgressPer.Text = Math.Round((i * 100) / file_count) & " %"
    End Sub
    Sub flushFilteredEmails()
        Try
            ' This pushes the rows that lst_emails left in iList after its last full batch of 100.
            ' Resetting bufferedRows keeps lst_emails' buffer index in step with the new empty
            ' iList.
            lstEmailList.Items.AddRange(iList.ToArray)
            lstEmailList.Items(lstEmailList.Items.Count - 1).EnsureVisible()
            iList = New List(Of ListViewItem)
            bufferedRows = 0
        Catch ex As Exception

        End Try
    End Sub

    Sub afterStopBool()
        ' The flush runs on a new thread, which hands it to the list's thread. Any exception in
        ' flushFilteredEmails is swallowed.
        Dim thread As New Threading.Thread(Sub() lstEmailList.Invoke(New MethodInvoker(AddressOf flushFilteredEmails)))
        thread.Start()
    End Sub
    Private Sub lst_emails(ByVal des_ctrl As Object, ByVal i As Integer, ByVal email As String)
        ' des_ctrl is typed Object, so InvokeRequired and Items are resolved late-bound at run
        ' time. Off the form's thread, the call is sent again through Me.Invoke with the same
        ' three arguments.
        If des_ctrl.InvokeRequired Then
            Dim objaddlstemails As New addlstemails(AddressOf lst_emails)
            Me.Invoke(objaddlstemails, New Object() {des_ctrl, i, email})
        Else
            Try
                ' Rows are buffered and added to the control 100 at a time. bufferedRows is the
                ' position within the buffer and filteredRow is the running row number. Rows after
                ' the last full batch stay in iList until flushFilteredEmails flushes them.
                iList.Add(New ListViewItem(filteredRow + 1))
                iList.Item(bufferedRows).SubItems.Add(email)
                bufferedRows += 1
                filteredRow += 1
                If bufferedRows = 100 Then
                    des_ctrl.Items.AddRange(iList.ToArray)
                    des_ctrl.Items(des_ctrl.Items.Count - 1).EnsureVisible()
                    bufferedRows = 0
                    iList = New List(Of ListViewItem)
                End If
                ' The label is updated on every call, not only per batch, so it shows i + 1 (for
                ' example "42" for i = 41) and can run up to 99 rows ahead of what the list shows.
                lblTotalEmails.Text = (i + 1).ToString
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub addFilteredEmail()
        ' DoEvents before and after each single-row add lets the form repaint and handle input
        ' during the filter. It also lets other queued handlers run in the middle of the filter.
        Application.DoEvents()
        ' Same rule as addCollectedEmail: itemsCount must match the row count, and emails(a) must
        ' exist.
        lstEmailList.Items.Add(itemsCount + 1)
        lstEmailList.Items.Item(itemsCount).SubItems.Add(emails(a))
        lstEmailList.Items(itemsCount).EnsureVisible()
        itemsCount += 1
        Application.DoEvents()
    End Sub

End Class
