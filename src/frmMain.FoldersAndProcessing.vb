' Fills the form's file list from a folder the user picks, then scans each listed file for email
' addresses and phone-like numbers. A folder choice and the search options from frmSearch_load
' lead to loadAndSearchFiles, which collects paths with GetFiles and fills the list on a separate
' thread while the window's thread pumps messages. initiateAllProcess clears old status text,
' resets the stop and error flags and runs initiateAnalyzingFiles, which zeroes every counter
' before processAllFiles walks the rows. Text-like files are loaded into txtTemp and passed to
' extractEmails, which hands its matches through the shared matchs field to addItem threads; other
' recognized types go to My_BgWorker. The shared flag stopPro is checked between files and between
' steps, so a stop request ends the work early.
Imports System.Text
Imports System.Threading
Imports System.IO
Imports GetAllFiles.CustomDirectory
Imports System.Text.RegularExpressions


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable Area..."

#End Region

    ''' <summary>
    ''' SelectedPath is cleared first, so a cancelled dialog leaves the label empty and the method
    ''' stops with a message. Otherwise the search options dialog is shown modally before loading
    ''' starts. On Error Resume Next skips any failing step here rather than aborting.
    ''' </summary>
    Private Sub AddFolderToList()
        On Error Resume Next
        NumOfRow = 0
        FolderBrowserDialog1.Description = "Please select a folder to add files!"
        FolderBrowserDialog1.SelectedPath = ""
        FolderBrowserDialog1.ShowDialog()
        frmSearch_load.lblSelectedDir.Text = FolderBrowserDialog1.SelectedPath
        If frmSearch_load.lblSelectedDir.Text = "" Then
            MsgBox("There is No Folder Selected!")
            Exit Sub
        End If
        frmSearch_load.ShowDialog()
        loadAndSearchFiles()
    End Sub

    Private Sub btnLoadFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFiles.Click
        loadAndSearchFiles()
    End Sub
    ''' <summary>
    ''' Builds strFileNames from the folder in the label, with the depth taken from the option
    ''' button. Commas in the extension string become semicolons before the call, so "txt,csv" is
    ''' passed as "txt;csv".
    ''' </summary>
    Public Sub listFolderFiles()
        Dim folder As String = frmSearch_load.lblSelectedDir.Text
        Dim folderDepth As Integer
        If frmSearch_load.optAllDirectories.Checked = True Then
            folderDepth = DirectoryOption.AllDirectories
        Else : folderDepth = DirectoryOption.TopDirectoryOnly
        End If
        Dim extensions As String = frmSearch_load.extString
        strFileNames = GetFiles(folder, extensions.Replace(",", ";"), folderDepth)
    End Sub

    ''' <summary>
    ''' Takes the same steps as listFolderFiles, including the comma-to-semicolon change, and
    ''' overwrites strFileNames the same way.
    ''' </summary>
    Public Sub listSelectedFolderFiles()
        Dim folder As String = frmSearch_load.lblSelectedDir.Text
        Dim extensions As String = frmSearch_load.extString
        Dim folderDepth As Integer
        If frmSearch_load.optAllDirectories.Checked = True Then
            folderDepth = DirectoryOption.AllDirectories
        Else : folderDepth = DirectoryOption.TopDirectoryOnly
        End If
        strFileNames = GetFiles(folder, extensions.Replace(",", ";"), folderDepth)
    End Sub

    ''' <summary>
    ''' The folder test uses frmSearch_load.dir while the paths come from the label text. When the
    ''' test fails, the method leaves without touching the count label.
    ''' </summary>
    Private Sub loadAndSearchFiles()
        panelSearchDir.Visible = False
        stopPro = False
        If Directory.Exists(frmSearch_load.dir) Then
            Dim fileExtensions As String = frmSearch_load.extString
            Dim folderDepth As Integer
            If frmSearch_load.optAllDirectories.Checked = True Then
                folderDepth = DirectoryOption.AllDirectories
            Else : folderDepth = DirectoryOption.TopDirectoryOnly
            End If
            Application.DoEvents()
            Dim lblFolderText As String = frmSearch_load.lblSelectedDir.Text
            strFileNames = GetFiles(lblFolderText, fileExtensions.Replace(",", ";"), folderDepth)
            Application.DoEvents()

            If strFileNames.Length > 0 Then
                ' totalFiles counts the rows already listed plus the new paths; for example, 10
                ' rows and 5 new files give 15. It later serves as the divisor for the percentage
                ' shown in processAllFiles.
                totalFiles = lstFiles.Items.Count + strFileNames.Length
                ' loadFilesToList runs on its own thread, and progOption is set to False before it
                ' starts. This method pumps messages until that thread ends, then drops the path
                ' array.
                Dim thread1 As New System.Threading.Thread(AddressOf loadFilesToList)
                progOption = False
                thread1.Start()
                showProgressForm()

                While thread1.IsAlive
                    Application.DoEvents()
                End While
                strFileNames = Nothing
            End If
        Else
            MsgBox("Folder is Empty or not Selected!")
            Exit Sub
        End If
        ' Reached both after a load and when no files matched, so in either case the label shows
        ' the current row count.
        lblFiles.Text = lstFiles.Items.Count
    End Sub

    ''' <summary>
    ''' Gives loadFilesToList a second entry point, on the BackgroundWorker's thread instead of the
    ''' explicit thread used in loadAndSearchFiles.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        loadFilesToList()
    End Sub

    Private Sub cmdRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RemoveSeletedFromList()

    End Sub

    Private Sub cmdRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RemoveAllFilesFromList()
    End Sub

    Private Sub mnuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemove.Click
        RemoveSeletedFromList()
    End Sub

    Private Sub mnuEmpty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmpty.Click
        RemoveAllFilesFromList()
    End Sub

    ''' <summary>
    ''' Removes the selected rows after a yes answer. stopPro is cleared at the start and checked
    ''' after each removal, which ends the loop if the flag has been set.
    ''' </summary>
    Private Sub RemoveSeletedFromList()
        stopPro = False
        If lstFiles.Items.Count = 0 Then
            MsgBox("File list is Empty!", MsgBoxStyle.Information, "Remove Files Info!")
        ElseIf lstFiles.SelectedItems.Count = 0 Then
            MsgBox("Please Select Files to Delete!", MsgBoxStyle.Information, "Remove Files Info!")
        Else
            Dim MySelected As ListViewItem
            Dim yMessage As MsgBoxResult = MsgBox("Do you want to Remove Selected Files from the List!", MsgBoxStyle.YesNo, "Save changes")
            If yMessage = MsgBoxResult.Yes Then
                For Each MySelected In lstFiles.SelectedItems
                    lstFiles.Items.Remove(MySelected)
                    If stopPro = True Then Exit For
                Next
                lblFiles.Text = lstFiles.Items.Count
            End If

        End If
    End Sub
    ''' <summary>
    ''' Only a yes answer clears the rows and resets the flags. The count label is refreshed on
    ''' every path, including a refusal and an already empty list.
    ''' </summary>
    Private Sub RemoveAllFilesFromList()
        If lstFiles.Items.Count >= 1 Then
            Dim yMessage As MsgBoxResult = MsgBox("Do you want to Remove All Files from the List!", MsgBoxStyle.YesNo, "Save changes")
            If yMessage = MsgBoxResult.Yes Then
                lstFiles.Items.Clear()
                resetAll()
            End If
        Else
            MsgBox("File List is already Empty!")
        End If
        lblFiles.Text = lstFiles.Items.Count
    End Sub

    ''' <summary>
    ''' Only rows whose status column (index 3) has text are touched, and for those the result
    ''' column (index 2) is cleared too. A row with an empty status keeps whatever its column 2
    ''' holds.
    ''' </summary>
    Public Sub clearStatusColumn()
        Dim li As ListViewItem
        For Each li In lstFiles.Items
            If li.SubItems(3).Text <> "" Then
                li.SubItems(3).Text = ""
                li.SubItems(2).Text = ""
            End If
        Next
    End Sub
    Private Sub cmdStartCounting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        initiateAllProcess()
    End Sub

    ''' <summary>
    ''' Control.Invoke runs the delegate on the list's thread and waits, so the status column is
    ''' cleared before analysis starts even when this is called from a worker thread. Afterwards
    ''' exactly one closing call runs: close_pro when progOption is True, CloseMe on frmP otherwise.
    ''' </summary>
    Private Sub initiateAllProcess()
        lstFiles.Invoke(New MethodInvoker(AddressOf clearStatusColumn))
        resetAll()
        If lstFiles.InvokeRequired Then
            lstFiles.Invoke(New MethodInvoker(AddressOf initiateAnalyzingFiles))
        Else
            initiateAnalyzingFiles()
        End If
        If progOption Then
            lstEmailList.Invoke(New MethodInvoker(AddressOf close_pro))
        End If

        If progOption = False Then
            frmP.Invoke(New MethodInvoker(AddressOf CloseMe))
        End If
    End Sub

    Private Sub resetAll()
        stopPro = False
        errChk = False
    End Sub
    ''' <summary>
    ''' A False argument disables the main tab control, menu and tool strip together; True enables
    ''' all three again.
    ''' </summary>
    Private Sub onOffPanelWhileProcessing(ByVal onOrOff As Boolean)
        TabControl1.Enabled = onOrOff
        mnuMain.Enabled = onOrOff
        ToolStrip2.Enabled = onOrOff

    End Sub

    ''' <summary>
    ''' Reads ProductName under a fixed registry key through the WScript.Shell COM object and
    ''' returns True only when it equals that exact product text. A missing key or failed read is
    ''' skipped by On Error Resume Next, which leaves reg unset, so the result is False.
    ''' </summary>
    Public Function chkOfficeComp2007() As Boolean
        Dim excel_reg
        Dim reg
        excel_reg = "HKEY_CLASSES_ROOT\Installer\Products\00002109020090400000000000F01FEC\"
        On Error Resume Next
        Dim WshShell = CreateObject("WScript.Shell")
        reg = WshShell.RegRead(excel_reg & "ProductName")

        If reg = "Compatibility Pack for the 2007 Office system" Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns "UTF8", "Unicode" or "ASCII" from the first bytes, or an empty string when the file
    ''' does not exist or its stream cannot seek. processAllFiles loads every result except
    ''' "Unicode" as plain text. The buffer has five slots, of which four are read.
    ''' </summary>
    Private Function DetectEncoding(ByVal filename As String) As String
        Dim filestream As System.IO.FileStream
        Dim bytes() As Byte
        Dim EncodingDetected As String = ""

        If File.Exists(filename) Then
            filestream = New System.IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.Read)
            If filestream.CanSeek Then
                ReDim bytes(4)
                filestream.Read(bytes, 0, 4)

                ' And binds tighter than Or here, so each byte-order mark is tested as a whole: FF
                ' FE, FE FF or 00 00 FE FF. Any of these gives "Unicode". The UTF-8 mark EF BB BF
                ' gives "UTF8", which the caller loads as plain text. A file shorter than four
                ' bytes leaves the unread slots at zero.
                If bytes(0) = &HEF And bytes(1) = &HBB And bytes(2) = &HBF Then
                    EncodingDetected = "UTF8"
                ElseIf bytes(0) = &HFF And bytes(1) = &HFE Or bytes(0) = &HFE And bytes(1) = &HFF Or (bytes(0) = &H0 And bytes(1) = &H0 And bytes(2) = &HFE And bytes(3) = &HFF) Then
                    EncodingDetected = "Unicode"
                Else
                    EncodingDetected = "ASCII"
                End If
                filestream.Seek(0, IO.SeekOrigin.Begin)
            End If
            filestream.Close()
        End If
        Return EncodingDetected
    End Function
#Region "Program Code..."

    ''' <summary>
    ''' Every counter, collection and label from the last run is reset here, so totals always start
    ''' at zero. The Word instance is created only to read its version and is shut at once. Any
    ''' failure there is shown in a message box, and processing still goes ahead, with
    ''' releaseObjects called after processAllFiles returns.
    ''' </summary>
    Private Sub initiateAnalyzingFiles()
        AllNumbersList.Clear()
        UniqueNumbersList = New Dictionary(Of String, String)
        AllEmails_perFile = 0
        matchNumCount = 0
        matchEmailCount = 0
        CountOfNumber = 0
        CountOfEmail = 0
        FileToProcess = ""
        FileExtenstion = ""
        NumOfRow = 0
        allEmailCount = 0
        AlldupEmailsCount = 0
        AllUniqueEmailLst = New Dictionary(Of String, String)
        AllEmailLst.Clear()
        removeDuplicate = chkRemDups.Checked
        lblUniqueEmails.Text = 0
        txtEmails.Text = ""
        lblTotalEmails.Text = 0
        lblDuplicateEmails.Text = 0
        lblTotalNumbers.Text = 0


        Try
            Dim wdObj
            Dim wdversion As Integer
            wdObj = CreateObject("Word.Application")
            wdversion = wdObj.Version
            wdObj.Quit(False)
            wdObj = Nothing
            Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        processAllFiles()

        releaseObjects()

    End Sub
    ''' <summary>
    ''' Rows are handled in list order. stopPro is tested at the top of each pass, so a stop request
    ''' takes effect before the next file starts. The per-file email and number counters are zeroed
    ''' for each row.
    ''' </summary>
    Sub processAllFiles()
        For Each fLvi As Object In lstFiles.Items
            AllEmails_perFile = 0
            Allnumbers_perFile = 0
            If stopPro Then
                Exit For

            End If
            Application.DoEvents()
            fLvi.UseItemStyleForSubItems = True
            fLvi.EnsureVisible()
            fLvi.BackColor = Color.RoyalBlue
            fLvi.ForeColor = Color.AliceBlue
            FileToProcess = fLvi.SubItems(1).Text
            ' Only the first three characters of the extension are kept, so "report.docx" gives
            ' ".do" and "scan.PDF" gives ".pd"; fullExtension below keeps the whole extension.
            FileExtenstion = Mid(Path.GetExtension(FileToProcess), 1, 3).ToLower
            G_Lvi = fLvi
            fullExtension = Path.GetExtension(FileToProcess).ToLower
            ' The percentage uses the row index, which starts at zero. The row at index 3 with
            ' totalFiles of 12 shows Math.Round(300 / 12) = 25 %, and the first row shows 0 %.
            fileCounter = G_Lvi.Index
            statusCurrent = "Processing..." & vbNewLine & fLvi.Text


            ' Progress is drawn only when progOption is False: through frmP.Invoke when called off
            ' the form's thread, and directly otherwise.
            If progOption = False Then
                If frmP.InvokeRequired Then
                    frmP.Invoke(New MethodInvoker(AddressOf updatePBValueFiles))
                Else
                    frmP.pbFiles.Value = G_Lvi.Index
                    frmP.lblProgressPer.Text = Math.Round(fileCounter * 100 / totalFiles) & " %"
                    frmP.lblStatusPro.Text = statusCurrent
                End If
            End If
            chkEmailFound = False
            fLvi.SubItems(3).Text = "Processing..."

            Application.DoEvents()
            txtTemp.Clear()
            ' A file whose shortened extension is not one of the six listed prefixes is read as
            ' Unicode or plain text according to DetectEncoding, then scanned by extractEmails. A
            ' load failure marks the row with a format message and sets errChk.
            If FileExtenstion <> ".do" And FileExtenstion <> ".rt" And FileExtenstion <> ".xl" And FileExtenstion <> ".pp" And FileExtenstion <> ".pu" And FileExtenstion <> ".pd" Then
                txtTemp.Text = ""
                Try
                    If Me.DetectEncoding(FileToProcess) = "Unicode" Then
                        txtTemp.LoadFile(FileToProcess, RichTextBoxStreamType.UnicodePlainText)
                    Else
                        txtTemp.LoadFile(FileToProcess, RichTextBoxStreamType.PlainText)
                    End If
                    extractEmails(txtTemp.Text)
                    txtTemp.Clear()
                Catch ex As Exception
                    errChk = True
                    fLvi.SubItems(3).Text = "File Format is not Supported or File is Corrupt!"
                End Try

            Else


                ' The listed types are handed to My_BgWorker, and the loop pumps messages until
                ' the worker stops being busy, so each file finishes before the next row starts.
                ' An exception raised when starting the worker is ignored.
                Try
                    My_BgWorker.RunWorkerAsync()
                    While My_BgWorker.IsBusy
                        Application.DoEvents()
                    End While
                Catch bg As Exception

                End Try

            End If


            ' errChk colours the row dark red and is cleared here, so it does not carry into the
            ' next file.
            If errChk = False Then
                fLvi.SubItems(3).Text = "Done..."
                fLvi.ForeColor = Color.RoyalBlue
            Else
                fLvi.ForeColor = Color.DarkRed
                errChk = False
            End If
            ' Column 2 gets a default message only when it is still empty. A row not marked
            ' "Done..." reads as unopened, and a done row with no result text reads as having no
            ' emails.
            If fLvi.SubItems(3).Text <> "Done..." And fLvi.SubItems(2).Text = "" Then
                fLvi.SubItems(2).Text = "File Couldn't be Opened!"

            ElseIf fLvi.SubItems(3).Text = "Done..." And fLvi.SubItems(2).Text = "" Then
                fLvi.SubItems(2).Text = "Emails not Found!"
            End If
            fLvi.BackColor = Color.Transparent
            ' Counts the files handled in this run, so it picks the row that the totals of the
            ' next file go to. It is reset at the start of every run.
            NumOfRow = NumOfRow + 1
        Next
    End Sub

    ''' <summary>
    ''' The invoke test uses the passed control, but the index is always applied to TabControl2.
    ''' From another thread, the call is sent back to the form's thread through the selectTabPage
    ''' delegate with both arguments.
    ''' </summary>
    Sub selectTabsPage(ByVal tab As Object, ByVal i As Integer)
        If tab.InvokeRequired Then
            Dim d As New selectTabPage(AddressOf selectTabsPage)
            Me.Invoke(d, New Object() {tab, i})
        Else
            TabControl2.SelectedIndex = i
        End If
    End Sub
    ''' <summary>
    ''' Emails and then phone numbers are matched in turn. Each set is placed in the shared matchs
    ''' field and added by addItem on its own thread, into lstEmailList or lstPhoneList. Any
    ''' exception in either half is swallowed, so a failing email step still lets the number step
    ''' run.
    ''' </summary>
    Private Sub extractEmails(ByVal Data As String)
        uniqueEmails_perFile = 0
        dupEmails_perFile = 0
        Dim matchsEmails As MatchCollection = Nothing
        Dim EmailPattern As String = "(\w[\w.-]+@)+\w[\w.-]+"
        Try
            ' The regex runs only on non-empty text that holds an at sign; otherwise matchsEmails
            ' stays Nothing and the tab and thread steps are skipped.
            If Data.Length > 0 And Data.Contains("@") Then
                matchsEmails = Regex.Matches(Data, EmailPattern, RegexOptions.IgnoreCase)

            End If
            If Not matchsEmails Is Nothing Then
                If matchsEmails.Count > 0 Then
                    selectTabsPage(TabControl2, 0)
                    matchs = matchsEmails
                    Dim thread_Email As New System.Threading.Thread(AddressOf addItem)
                    thread_Email.Start(lstEmailList)
                    ' On the window's thread this waits with DoEvents so the form keeps repainting;
                    ' the worker's thread joins, as only the window's thread may pump its messages.
                    ' The email thread always ends before matchs is overwritten with the phone
                    ' matches.
                    While thread_Email.IsAlive
                        If InvokeRequired Then thread_Email.Join() Else Application.DoEvents()
                    End While
                End If

            End If

        Catch ex As Exception

        End Try


        NumbersCount_perFile = 0
        dupNumbersCount_perFile = 0

        Try

            If Data Is Nothing Or Data.Trim = "" Then
                Exit Sub
            End If
            Dim _matchslp As MatchCollection = Nothing
            ' A match starts with a digit or plus, continues with digits, spaces, dashes,
            ' brackets, slashes, plus signs or semicolons, and must end in three digits. At least
            ' five characters are therefore needed: "12345" and "+1 (555) 123-4567" match whole,
            ' while "1234" does not.
            Dim phonePattern As String = "[0-9\+]+[0-9\-\(\)\+\/\ \;]+[0-9][0-9][0-9]"
            _matchslp = Regex.Matches(Data, phonePattern)

            Data = Nothing
            If _matchslp Is Nothing Or _matchslp.Count = 0 Then
                Exit Sub
            End If


            ' A stop request set during the email step skips adding the numbers of this file.
            If stopPro Then
                Exit Sub
            End If

            matchs = _matchslp
            selectTabsPage(TabControl2, 1)

            ' Waiting here means the thread filling lstPhoneList has ended before processAllFiles
            ' moves on to the next file.
            Dim thread_Number As New System.Threading.Thread(AddressOf addItem)
            thread_Number.Start(lstPhoneList)
            While thread_Number.IsAlive
                If InvokeRequired Then thread_Number.Join() Else Application.DoEvents()
            End While

        Catch ex As Exception

        End Try

        Data = ""

    End Sub
#End Region

End Class
