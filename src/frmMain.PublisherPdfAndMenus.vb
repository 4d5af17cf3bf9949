' Pulls the text out of PowerPoint slides, Publisher pages and PDF files, and passes it to
' extractEmails in pieces: one slide, one page or one block of up to 100 PDF pages at a time. Each
' extractor first clears the shared gatheredText buffer, fills it, and reports progress in the
' status column of the current row (G_Lvi.SubItems(3)) through SetText. SetText hands the update
' to the UI thread when it is called from another thread. The rest of the form handles the menus,
' the exit panel, registration-dependent visibility and the save prompt shown before a new run.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All text on one slide is gathered into gatheredText and passed to extractEmails once per
    ''' slide.
    ''' </summary>
    Private Sub countPowerPointFiles(ByRef oSlide As Object)
        ' Any shape or cell that throws is skipped and the loop goes on, so one unreadable shape
        ' does not lose the rest of the slide.
        On Error Resume Next
        ' The buffer is cleared here, so each slide is searched on its own and text never carries
        ' over from the previous slide.
        gatheredText = ""

        For shp = 1 To oSlide.Shapes.Count
            ' Each cell's text is appended with a leading space, so text from neighbouring cells
            ' never runs together into one token.
            If oSlide.Shapes(shp).Type = 19 Then
                'find slide shapes which Is tables
                For rIndx = 1 To oSlide.Shapes(shp).Table.Rows.Count
                    For cIndx = 1 To oSlide.Shapes(shp).Table.Columns.Count
                        'text of each cell
                        gatheredText = gatheredText & " " & oSlide.Shapes(shp).Table.Cell(rIndx, cIndx).Shape.TextFrame.TextRange.Text
                    Next
                Next
            End If
            ' This check is separate from the table branch, so any shape that also reports a text
            ' frame is appended as well.
            If oSlide.Shapes(shp).HasTextFrame Then
                If oSlide.Shapes(shp).TextFrame.HasText Then
                    gatheredText = gatheredText & " " & oSlide.Shapes(shp).TextFrame.TextRange.Text
                End If
            End If
        Next

        ' The status cell is updated before extraction starts, so the row shows which slide is
        ' being searched.
        SetText(lstFiles, G_Lvi.SubItems(3), "Searching Slide..." & oSlide.SlideIndex)

        extractEmails(gatheredText)
    End Sub

    Private Sub openAndCountPublisherFiles()
        resetCounters()
        Dim iPage As Integer
        Dim Shpe As Object
        gatheredText = ""

        Try

            ' One Publisher instance is created hidden on first use and then reused for later
            ' files through the shared oPub field.
            If oPub Is Nothing Then
                oPub = CreateObject("Publisher.Application")
                oPub.ActiveWindow.Visible = False
            End If
            oPub.Open(FileToProcess, True, False, 3)
            ' The window is checked again after Open and hidden if it has become visible.
            If oPub.ActiveWindow.Visible = True Then
                oPub.ActiveWindow.Visible = False
            End If

            ' Each page's text is gathered and searched on its own.
            For iPage = 1 To oPub.ActiveDocument.Pages.Count
                ' The buffer is reset per page, matching the one-search-per-slide behaviour of the
                ' PowerPoint path.
                gatheredText = ""
                For Each Shpe In oPub.ActiveDocument.Pages(iPage).Shapes
                    ' Shapes of types 1 and 17 are read through TextFrame, and type 15 through
                    ' TextEffect; shapes of any other type add no text.
                    If Shpe.Type = 1 Or Shpe.Type = 17 Then
                        gatheredText = gatheredText & " " & Shpe.TextFrame.TextRange.Text
                    End If
                    If Shpe.Type = 15 Then
                        gatheredText = gatheredText & " " & Shpe.TextEffect.Text
                    End If
                Next Shpe
                SetText(lstFiles, G_Lvi.SubItems(3), "Searching Page..." & iPage)
                extractEmails(gatheredText)
            Next iPage
            ' The shared Office objects are released only after every page has been searched.
            releaseObjects()
        Catch ex As Exception
            SetText(lstFiles, G_Lvi.SubItems(3), ex.Message)
            ' errChk records the failure for the calling code, and the message shown in the status
            ' column explains it.
            errChk = True
        End Try
    End Sub

    Private Sub openAndCountPdfFiles()
        Dim pDFDocument As org.pdfbox.pdmodel.PDDocument
        Dim totalPages As Integer
        Dim pageCounter As Integer
        Dim strEml As String
        strEml = ""
        gatheredText = ""
        resetCounters()
        ' One shared text stripper is created once and then reused, with only its page range
        ' changed for each block.
        If oPDF Is Nothing Then
            oPDF = New org.pdfbox.util.PDFTextStripper
        End If
        Try
            pDFDocument = org.pdfbox.pdmodel.PDDocument.load(FileToProcess)
            totalPages = pDFDocument.getNumberOfPages
            pageCounter = 0
            ' Pages are read in blocks of up to 100. For example, with 250 pages the blocks are
            ' 1-100, 101-200 and 201-250; with 100 pages there is one block; with zero pages the
            ' loop never runs.
            While (pageCounter < totalPages)
                pageCounter = pageCounter + 1
                oPDF.setStartPage(pageCounter)
                ' pageCounter already holds the block's first page here, so adding 99 makes a
                ' block of 100. When fewer than 100 pages remain, the block is cut off at the last
                ' page.
                If pageCounter + 100 <= totalPages Then
                    pageCounter = pageCounter + 99
                Else
                    pageCounter = totalPages
                End If
                oPDF.setEndPage(pageCounter)
                ' A chunk whose text cannot be read does not stop the remaining chunks, and is
                ' searched as empty text; only load or page-count failures reach the outer handler
                ' and set errChk.
                Try
                    strEml = oPDF.getText(pDFDocument)
                Catch ex As Exception
                    strEml = ""
                End Try

                'Page count is here
                SetText(lstFiles, G_Lvi.SubItems(3), "Searching Page..." & pageCounter)

                extractEmails(strEml)

            End While

        Catch ex As Exception
            SetText(lstFiles, G_Lvi.SubItems(3), ex.Message)
            errChk = True
        Finally
            ' The loaded document is closed once read, or after a failure.
            If pDFDocument IsNot Nothing Then pDFDocument.close()
        End Try
    End Sub

    ''' <summary>
    ''' temp is the object whose text is set, and iControl is used only to find out whether the call
    ''' must be marshalled. Invoke runs this same method again on the UI thread with the same
    ''' arguments.
    ''' </summary>
    Private Sub SetText(ByVal iControl As Object, ByVal temp As Object, ByVal text As String)
        If iControl.InvokeRequired Then
            Dim d As New SetControlText(AddressOf SetText)
            Me.Invoke(d, New Object() {iControl, temp, text})
        Else
            temp.text = text
        End If
    End Sub
    ''' <summary>
    ''' The item is found by its key string rather than by its index, and on a worker thread the
    ''' call is passed through Invoke the same way SetText does it.
    ''' </summary>
    Private Sub SetTextInList(ByVal iControl As ListView, ByVal lstKeys As String,
                              ByVal subIndex As Integer, ByVal textStr As Double)
        If iControl.InvokeRequired Then
            Dim d As New SetListText(AddressOf SetTextInList)
            Me.Invoke(d, New Object() {iControl, lstKeys, subIndex, textStr})
        Else
            iControl.Items(lstKeys).SubItems(subIndex).Text = textStr
        End If
    End Sub
    Private Sub resetCounters()
        gatheredText = 0
        LineP = 0
        PageP = 0
        CharsP = 0
        CharsSpP = 0
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs)
        showExit()
    End Sub
    Private Sub cmdHelp_Click(sender As Object, e As EventArgs)
        GlobalClass.Help()
    End Sub
    Private Sub mnuOnlineHelp_Click(sender As Object, e As EventArgs) Handles mnuOnlineHelp.Click
        GlobalClass.Help()
    End Sub
    Private Sub mnuBuyIt_Click(sender As Object, e As EventArgs) Handles mnuBuyIt.Click
        GlobalClass.Buy()
    End Sub
    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        showExit()
    End Sub
    Sub showExit()
        On Error Resume Next
        tblMain.Enabled = False
        ' The exit panel is placed one fifth of the form's width from the left and one fifth of
        ' its height from the top. The main table is disabled until btnExitCancel enables it
        ' again.
        panelExit.Left = Me.Width * (1 / 5)
        panelExit.Top = Me.Height * (1 / 5)
        panelExit.BringToFront()
        panelExit.Visible = True
        releaseObjects()
    End Sub

    Private Sub lstFiles_MouseDoubleClick(sender As Object, e As MouseEventArgs)
        On Error Resume Next
        ' The path in column 1 of the first selected row is opened with its associated program;
        ' with no selection the error is ignored and nothing happens.
        Process.Start(lstFiles.Items(lstFiles.SelectedIndices(0)).SubItems(1).Text)
    End Sub


    Private Sub cmdSetting_Click(sender As Object, e As EventArgs)
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub mnuStartCounting_Click(sender As Object, e As EventArgs) Handles mnuStartCounting.Click
        totalFiles = lstFiles.Items.Count

        If totalFiles = 0 Then
            MsgBox("Please add some files first!")

            Exit Sub
        End If
        ' Before a new run, any existing email results can be saved. Cancel stops the run, while
        ' Yes or No both go on to clear the email list and start.
        If lstEmailList.Items.Count >= 1 Then
            Dim result As MsgBoxResult = MsgBox("Do you want to save extracted emails Before start?", MsgBoxStyle.YesNoCancel, "Save extracted emails?")
            If result = MsgBoxResult.Yes Then

                If GlobalVariables.IsRegistered = True Then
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
                    ' Saving is allowed only for registered users, and only when the list on the
                    ' currently selected results tab is not empty.
                    saveDirectWithName()

                ElseIf GlobalVariables.IsRegistered = False And MessageBox.Show("You are not registered user. Results can be saved after registration." & vbNewLine & "Please purchase the activation key." & vbNewLine & "Do you want to register now ?", "Regitration Required", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    GlobalClass.ShowRegistrationForm(My.Forms.BuyForm)
                Else
                End If
            ElseIf result = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            ' Only the email list is cleared here; the phone list keeps its items.
            lstEmailList.Items.Clear()
        End If

        initiated()
    End Sub

    Private Sub mnuReportOption_Click(sender As Object, e As EventArgs) Handles mnuReportOption.Click
        If TabControl2.SelectedIndex = 0 Then
            FilterEmailsCall()
        Else
            FilterNumbersCall()
        End If

    End Sub
    Private Sub FilterEmailsCall()
        My.Forms.frmFilter.ShowDialog()

    End Sub

    Private Sub mnuSaveOption_Click(sender As Object, e As EventArgs) Handles mnuSaveOption.Click

        If TabControl2.SelectedIndex = 0 Then
            clearResultList(lstEmailList, "Emails")
        Else
            clearResultList(lstPhoneList, "Phone Numbers")
        End If
    End Sub

    Private Sub btnCancelStats_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnExitCancel_Click(sender As Object, e As EventArgs) Handles btnExitCancel.Click
        panelExit.Visible = False
        tblMain.Enabled = True
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("Do you want to close this application?", Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
            releaseObjects()
            e.Cancel = False
            ' The process ends right away with exit code 1 once the Office objects are released.
            Environment.Exit(1)
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Try
            tblMain.Enabled = True
            ' The button ends the process at once, without the close confirmation in FormClosing.
            Process.GetCurrentProcess().Kill()

        Catch ex As Exception
        End Try
    End Sub


    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        mnuDeactivate.Visible = GlobalVariables.IsRegistered
        cmbLoadOnly.SelectedIndex = 0
        CheckResitered()
        lblTotalNumbers.Text = 0
        lblUniqueEmails.Text = 0
        lblTotalEmails.Text = 0
        lblDuplicateEmails.Text = 0
        lblFilteredEmails.Text = 0

        Dim propInfo As System.Reflection.PropertyInfo
        Dim listType As Type = GetType(ListView)
        ' DoubleBuffered is not public on ListView, so it is set through reflection to cut flicker
        ' while the email list fills.
        propInfo = listType.GetProperty("DoubleBuffered", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        propInfo.SetValue(lstEmailList, True, Nothing)
    End Sub

    Private Sub CheckResitered()
        ' Only the registered state changes anything here: the buy and activate entries are hidden
        ' and Deactivate is shown.
        If GlobalVariables.IsRegistered = True Then
            mnuRegister.Visible = False
            mnuBuyIt.Visible = False
            tlsActivate.Visible = False
            tlsBuy.Visible = False
            mnuDeactivate.Visible = True
        End If
    End Sub

    Private Sub mnuAboutIt_Click(sender As Object, e As EventArgs) Handles mnuAboutIt.Click
        My.Forms.AboutBox1.Show()
    End Sub

End Class

'Email_Extractor_Files_5
