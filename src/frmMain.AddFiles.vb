' Lets the user pick files in an open-file dialog and loads them into the lstFiles list view on a
' background STA thread, while the UI thread shows a progress window and then keeps pumping
' messages until the worker ends. When chkAuto is checked, AddFilesToList first offers to save the
' earlier email and phone results and then clears them. It then fills strFileNames and totalFiles
' and starts loadFilesToList. The worker passes each path to AddItems, which moves to the UI
' thread, skips duplicates and advances frmP's progress bar. When the loop ends, the worker either
' starts processing through initiateAllProcess or closes the progress window that progOption
' selects.
Imports System.IO
Imports System.Threading
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Shared [bool] As Boolean = False
    Private Sub btnClearFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFiles.Click
        clearAll(lstFiles, "Do you want to clear all files from the List!!")
    End Sub
    ''' <summary>
    ''' When the given list is empty, shows a notice and returns. Otherwise it asks with msg and,
    ''' only on Yes, empties lstFiles and resets the count label to 0.
    ''' </summary>
    Public Sub clearAll(ByVal lstList As ListView, ByVal msg As String)
        If lstList.Items.Count = 0 Then
            MsgBox("Files list is already empty!", MsgBoxStyle.OkOnly, "Files list empty")
            Exit Sub
        End If
        Dim res As MsgBoxResult
        res = MsgBox(msg, MsgBoxStyle.YesNo, "Clear all files?")
        If res = MsgBoxResult.Yes Then
            lstFiles.Items.Clear()
            lblFiles.Text = 0
        End If
    End Sub
    Private Sub btnAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFiles.Click
        AddFilesToList()
    End Sub

    Private Sub btnAddFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFolder.Click
        AddFolderToList()
    End Sub

    Private Sub mnuAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddFiles.Click
        AddFilesToList()
    End Sub

    Private Sub mnuAddFolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddFolders.Click
        AddFolderToList()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread started by AddFilesToList. stopPro is checked before each file, so
    ''' setting it to True elsewhere ends the loop early and the closing steps below still run.
    ''' </summary>
    Private Sub loadFilesToList()
        stopPro = False
        Dim x As Integer
        Dim fName, ext, MyStringFirstTwoChars As String
        x = strFileNames.Length - 1
        NumOfRow = 0
        For i = 0 To x
            If stopPro = True Then
                Exit For
            End If
            Dim strFilePath As String = strFileNames(i)
            fName = Path.GetFileName(strFilePath)
            ' Names that start with "~$" are skipped entirely, so they are neither listed nor
            ' counted.
            MyStringFirstTwoChars = Mid(fName, 1, 2)
            If Not MyStringFirstTwoChars = "~$" Then
                ' Only the first three characters of the extension, dot included, choose the image
                ' index. ".docx" and ".doc" both give ".do" and index 0, and ".pdf" gives ".pd"
                ' and index 4. Anything else, ".txt" for example, matches no arm and falls to
                ' index 3 below.
                ext = Mid(Path.GetExtension(strFilePath), 1, 3).ToLower
                Select Case ext
                    Case ".do"
                        chkOffice = True
                        AddItems(lstFiles, 0, fName, strFilePath)
                    Case ".xl"
                        chkOffice = True
                        AddItems(lstFiles, 1, fName, strFilePath)
                    Case ".pp"
                        chkOffice = True
                        AddItems(lstFiles, 2, fName, strFilePath)
                    Case ".pu"
                        chkOffice = True
                        AddItems(lstFiles, 6, fName, strFilePath)
                    Case ".pd"
                        chkOffice = True
                        AddItems(lstFiles, 4, fName, strFilePath)
                End Select
                ' chkOffice serves as a matched flag. A Case arm sets it, so the fallback add runs
                ' only for unmatched extensions, and it is reset so the next file is judged on its
                ' own.
                If chkOffice = False Then
                    AddItems(lstFiles, 3, fName, strFilePath)
                Else
                    chkOffice = False
                End If
            End If

        Next
        ' The progress window is made and shown on the UI thread after this thread has started.
        ' This call returns only once that window's loop runs, so the window closed below is the
        ' one shown, even when every file was skipped.
        lstFiles.Invoke(New MethodInvoker(Sub() lblFiles.Text = lstFiles.Items.Count))
        ' With chkAuto checked, the bar is zeroed for reuse in multi-file mode and processing
        ' starts on the UI thread, leaving the progress window open. Otherwise the window that
        ' progOption selects is closed.
        If chkAuto.Checked = True Then
            If progOption <> True Then
                If frmP.InvokeRequired Then
                    frmP.Invoke(New MethodInvoker(AddressOf reSetFilePB))
                Else
                    frmP.pbFiles.Value = 0
                End If
            End If
            If lstFiles.InvokeRequired Then
                lstFiles.Invoke(New MethodInvoker(AddressOf initiateAllProcess))
            Else
                initiateAllProcess()
            End If
        ElseIf progOption = True Then
            If frmpro.InvokeRequired Then
                frmpro.Invoke(New MethodInvoker(AddressOf close_pro))
            Else
                frmpro.Close()
                CloseMe()

            End If

        Else
            ' CloseMe runs through frmP.Invoke on the UI thread, so ShowDialog in showProgressForm
            ' returns and AddFilesToList moves on to its wait loop.
            frmP.Invoke(New MethodInvoker(AddressOf CloseMe))

        End If
    End Sub
    ''' <summary>
    ''' Afterwards frmP and frmpro hold fresh instances that have not been shown.
    ''' </summary>
    Public Sub closefrm()
        ' The open windows are closed before fresh ones take their place. frmP is Nothing until
        ' a progress window has been made.
        If frmP IsNot Nothing AndAlso frmP.Visible = True Then
            frmP.Close()
            frmP.Dispose()
        End If
        If frmpro.Visible = True Then
            frmpro.Close()
        End If
        frmP = New frmProcess
        frmpro = New frmprocessing
    End Sub
    ''' <summary>
    ''' des_ctrl is typed Object, so Items, InvokeRequired and subitems are resolved at run time.
    ''' When called from the worker, the method re-invokes itself on the form's thread through the
    ''' AddItemsTo delegate, so the list is changed only there.
    ''' </summary>
    Private Sub AddItems(ByVal des_ctrl As Object, ByVal i As Integer, ByVal Filename As String, ByVal FilePath As String)

        If des_ctrl.InvokeRequired Then
            Dim d As New AddItemsTo(AddressOf AddItems)
            Me.Invoke(d, New Object() {des_ctrl, i, Filename, FilePath})
        Else
            ' The full path is the item key, so a file already listed is ignored and neither the
            ' counter nor the progress bar moves. A new row gets the path as its first subitem,
            ' followed by three empty ones.
            If des_ctrl.Items.ContainsKey(FilePath) = False Then
                des_ctrl.Items.Add(FilePath, Filename, i)
                des_ctrl.items(des_ctrl.Items.Count - 1).subitems.add(FilePath)
                des_ctrl.items(des_ctrl.Items.Count - 1).subitems.add("")
                des_ctrl.items(des_ctrl.Items.Count - 1).subitems.add("")
                des_ctrl.items(des_ctrl.Items.Count - 1).subitems.add("")
                ' fileCounter is the row count, not the position in strFileNames. With 3 rows
                ' listed and 2 files chosen, totalFiles is 5, and the first new file shows 4 of 5,
                ' which is Math.Round(4 * 100 / 5) = 80 %.
                fileCounter = des_ctrl.Items.Count
                ' In single-file mode the processing window is shown instead of frmP, so no bar is
                ' updated.
                If progOption <> True Then
                    If frmP.InvokeRequired Then
                        frmP.Invoke(New MethodInvoker(AddressOf updatePBValueFiles))
                    Else
                        frmP.pbFiles.Value = fileCounter
                        frmP.lblProgressPer.Text = CStr(Math.Round(Me.fileCounter * 100 / (Me.totalFiles))) + " %"
                    End If
                End If
            End If

        End If

    End Sub
    Private Sub AddFilesToList()
        ' Earlier results are offered for saving only when chkAuto is checked, and the first tab
        ' is selected beforehand.
        If chkAuto.Checked = True Then
            If TabControl2.SelectedIndex = 1 Then
                TabControl2.SelectedIndex = 0
            End If
            If lstEmailList.Items.Count > 0 Then
                Dim res As System.Windows.Forms.DialogResult
                res = MsgBox("Do You Want To Save Your Extracted Emails", MsgBoxStyle.YesNo)
                If res = Windows.Forms.DialogResult.Yes Then
                    ' Saving needs registration. Accepting opens the registration form and leaves
                    ' the list untouched, while declining discards the results.
                    If GlobalVariables.IsRegistered = False Then
                        Dim result As DialogResult = MessageBox.Show("You are not registered user. Results can be saved after registration." & vbNewLine & "Please purchase the activation key." & vbNewLine & "Do you want to register now ?", "Regitration Required", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                        If result = DialogResult.Yes Then
                            GlobalClass.ShowRegistrationForm(BuyForm)
                        Else
                            ' lstList is pointed at the email list before it is cleared here or
                            ' before save_csv runs below.
                            lstList = lstEmailList
                            lstList.Items.Clear()

                        End If

                    Else
                        lstList = lstEmailList
                        save_csv()
                        lstList.Items.Clear()
                        TabControl2.SelectedTab = TabPage4
                    End If

                Else
                    lstList = lstEmailList
                    lstList.Items.Clear()
                End If
            End If
            If lstPhoneList.Items.Count > 0 Then
                Dim res As System.Windows.Forms.DialogResult
                res = MsgBox("Do You Want To Save Your Extracted Numbers", MsgBoxStyle.YesNo)
                If res = Windows.Forms.DialogResult.Yes Then
                    If GlobalVariables.IsRegistered = False Then
                        Dim result As DialogResult = MessageBox.Show("You are not registered user. Results can be saved after registration." & vbNewLine & "Please purchase the activation key." & vbNewLine & "Do you want to register now ?", "Regitration Required", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                        If result = DialogResult.Yes Then
                            GlobalClass.ShowRegistrationForm(BuyForm)
                        Else
                            lstList = lstPhoneList
                            lstList.Items.Clear()
                        End If
                    Else
                        lstList = lstPhoneList
                        save_csv()
                        lstList.Items.Clear()
                    End If
                Else
                    lstList = lstPhoneList
                    lstList.Items.Clear()
                End If
            End If
        End If

        Dim tThread As Thread
        ' strFileNames and FileName are reset so nothing from an earlier pick remains. A cancelled
        ' dialog then yields an empty FileNames array, which the check below reports.
        strFileNames = Nothing
        OpenFileDialog1.Filter = "All Supported Files |*.doc; *.docx; *.docm; *.xls; *.xlsx; *.xlsm; *.ppt; *.pptx; *.pptm; *.pub; *.txt; *.rtf; *.html; *.htm; *.xml; *.INI; *.csv; *.mht; *.mhtml; *.xlt; *.dot; *.xl; *.log; *.asp; *.shtml; *.shtm; *.php;*.pdf;|Microsoft Word Documents|*.doc;*.docx;*.dot;|Microsoft Excel Spreadsheets|*.xls;*.xlsx;*.xlt;|Microsoft PowerPoint Presentations|*.ppt;*.pptx;|All Web Pages (*.htm, *.html, *.asp, *.shtml)|*.htm;*.html;*.asp;*.shtml|HTML Files (*.htm,*.html)|*.htm;*.html|ASP Files (*.asp)|*.asp|PHP Files (*.php)|*.php|Text Files (*.txt)|*.txt|Configure Files (*.INI)|*.ini|PDF Files (*.pdf)|*.pdf|All Files (*.*)|*.*"
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.ShowDialog()
        strFileNames = OpenFileDialog1.FileNames

        If strFileNames.Length = 0 Then
            MsgBox("No Files Selected!")
        End If

        If strFileNames.Length > 0 Then
            ' Rows already listed count toward the total, and so do picks that AddItems will skip
            ' as duplicates. For example, 3 listed plus 2 chosen gives 5.
            totalFiles = lstFiles.Items.Count + strFileNames.Length

            tThread = New Thread(AddressOf loadFilesToList)
            ' The apartment state has to be set before Start, or the call throws.
            tThread.SetApartmentState(ApartmentState.STA)
            ' A single file uses showProcessingForm instead of the modal progress form. progOption
            ' tells the worker which window to close when it finishes, so it is set before the
            ' worker starts.
            progOption = (strFileNames.Length = 1)
            tThread.Start()
            If strFileNames.Length = 1 Then
                showProcessingForm()
            Else
                showProgressForm()

            End If
            ' After the progress window returns, this loop keeps the form's message pump running,
            ' so any Invoke calls the worker still makes can complete before the count is read.
            While tThread.IsAlive
                Application.DoEvents()
            End While
            ' Runs on the UI thread only after the worker has finished, so the label shows the
            ' final row count.
            lblFiles.Text = lstFiles.Items.Count
        End If

    End Sub

    ''' <summary>
    ''' Called through frmP.Invoke from AddItems. fileCounter never exceeds totalFiles, the bar's
    ''' Maximum, because every added row counts toward both.
    ''' </summary>
    Public Sub updatePBValueFiles()
        frmP.pbFiles.Value = fileCounter
        frmP.lblProgressPer.Text = CStr(Math.Round(Me.fileCounter * 100 / (Me.totalFiles))) + " %"
        frmP.lblStatusPro.Text = Me.statusCurrent
    End Sub
    ''' <summary>
    ''' Invoked by the worker when chkAuto starts processing, so the same bar can track the next
    ''' stage from zero.
    ''' </summary>
    Public Sub reSetFilePB()
        frmP.pbFiles.Value = 0
    End Sub
    ''' <summary>
    ''' Invoked by the worker so the modal progress window closes on its own thread.
    ''' </summary>
    Public Sub CloseMe()
        frmP.Close()
    End Sub
    ''' <summary>
    ''' ShowDialog blocks here until the worker closes frmP through CloseMe. Maximum equals the
    ''' number of files listed once the selected ones are added.
    ''' </summary>
    Public Sub showProgressForm()
        ' If building or showing the window throws, frmP is closed so the worker does not invoke
        ' into a window left half set up.
        Try
            frmP = New frmProcess
            frmP.pbFiles.Value = 0
            frmP.pbFiles.Maximum = totalFiles
            frmP.lblStatusPro.Text = "Processing Files..."
            frmP.ShowDialog()
            ' A window shown modally is only hidden when it closes, so it is disposed here.
            frmP.Dispose()
        Catch ex As Exception
            frmP.Close()

        End Try

    End Sub
End Class
