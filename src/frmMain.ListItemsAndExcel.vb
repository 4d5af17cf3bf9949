' Turns the regex matches found in one processed file into list view rows, and opens Excel
' workbooks for that file. AddItemsInListPhone and AddItemsInList follow the same pattern. Each
' moves onto the UI thread, trims and lower-cases every match, and checks it against a running
' collection that is kept across files. Each row holds the row number, the value, the file name
' and the full path, and rows go into the target control in batches of at most 700, with the UI
' pumped between batches. Form-level counters, stopPro, FileToProcess and ItemsArrTempFull are
' shared with the rest of the form; openExcelFiles opens FileToProcess in a hidden Excel instance
' and passes control to countExcelFiles.
Imports System.IO
Imports System.Globalization
Imports System.Threading
Imports System.Text.RegularExpressions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Excel var

    'Per file basis vars

    'Per file basis vars

    Private Sub AddItemsInListPhone(ByVal des_ctrl As Object, ByVal oVariant As MatchCollection)
        ' Loads phone-number matches into des_ctrl. UniqueNumbersList is cleared on every call, so
        ' it only holds values that were new in this call, while AllNumbersList keeps growing
        ' across calls.
        My.Forms.frmSave.chkSaveFileName.Enabled = True
        UniqueNumbersList.Clear()
        Dim d As AddIteminListPhone
        Dim i, j As Integer
        Dim lviArr As List(Of ListViewItem)
        Dim lastIndex, batchSize, batchNo As Integer
        Dim totalCount As Integer
        Dim strValue As String
        ' When called from a worker thread, the same method is re-run synchronously on the form's
        ' UI thread with the same arguments, and that run does the actual work.
        If des_ctrl.InvokeRequired Then
            d = New AddIteminListPhone(AddressOf AddItemsInListPhone)
            Me.Invoke(d, New Object() {des_ctrl, oVariant})
        Else
            lviArr = New List(Of ListViewItem)
            strValue = ""
            i = 0
            batchSize = 0
            ' Row numbers continue from the rows already in the control: with 50 rows present, the
            ' first new row is numbered 51.
            lastIndex = des_ctrl.Items.count
            batchNo = 0
            j = 0
            totalCount = oVariant.Count
            ' One batch covers the whole collection when it has 700 matches or fewer; an empty
            ' collection skips both loops.
            batchSize = totalCount
            If batchSize > 700 Then batchSize = 700
            ' In this mode only first-seen values get rows. i counts every match towards the
            ' batch, while j indexes only the rows built since the last flush.
            If removeDuplicate Then
                For Each oMatch As Match In oVariant
                    If stopPro Then Exit For
                    strValue = oMatch.Value.Trim().ToLower()
                    If Not AllNumbersList.Contains(strValue) Then
                        lastIndex += 1
                        lviArr.Add(New ListViewItem(CStr(lastIndex)))
                        lviArr(j).SubItems.Add(strValue)
                        lviArr(j).SubItems.Add(Path.GetFileName(FileToProcess))
                        lviArr(j).SubItems.Add(FileToProcess)
                        lviArr(j).ImageIndex = 0
                        ItemsArrTempFull.Add(lviArr(j))
                        uniqueEmails_perFile += 1
                        allEmailCount += 1
                        j += 1
                        UniqueNumbersList.Add(strValue, Path.GetFileName(FileToProcess))
                        AllNumbersList.Add(strValue)
                        NumbersCount_perFile += 1
                    Else
                        ' Repeats are counted but get no row.
                        dupNumbersCount_perFile += 1
                        AlldupNumbersCount += 1
                    End If
                    AllEmails_perFile += 1
                    i += 1
                    ' A batch is flushed when i reaches batchSize, after that many matches have
                    ' been processed, not after that many rows have been built.
                    If i = batchSize Then
                        chkEmailFound = True
                        des_ctrl.Items.AddRange(lviArr.ToArray())
                        des_ctrl.Items(des_ctrl.Items.Count - 1).EnsureVisible()
                        lblTotalNumbers.Text = des_ctrl.Items.Count
                        ' Pumps pending UI messages so the list repaints and handlers that set
                        ' stopPro can run before the next match.
                        Application.DoEvents()
                        lviArr = New List(Of ListViewItem)
                        i = 0
                        j = 0
                        batchNo += 1
                        ' Shrinks the last batch to the remainder. With 1500 matches, the batches
                        ' are 700, 700 and then 1500 - 700*2 = 100.
                        If (batchNo + 1) * batchSize > totalCount Then batchSize = totalCount - batchSize * batchNo
                    End If
                Next
            Else
                ' In this mode every match gets a row, and repeats are only counted as duplicates.
                For Each oMatch As Match In oVariant
                    If stopPro Then Exit For
                    strValue = oMatch.Value.Trim().ToLower()
                    If Not AllNumbersList.Contains(strValue) Then
                        UniqueNumbersList.Add(strValue, Path.GetFileName(FileToProcess))
                        uniqueEmails_perFile += 1
                    Else
                        dupNumbersCount_perFile += 1
                        AlldupNumbersCount += 1
                    End If
                    lastIndex += 1
                    lviArr.Add(New ListViewItem(CStr(lastIndex)))
                    lviArr(i).SubItems.Add(strValue)
                    lviArr(i).SubItems.Add(Path.GetFileName(FileToProcess))
                    lviArr(i).SubItems.Add(FileToProcess)
                    lviArr(i).ImageIndex = 0
                    ItemsArrTempFull.Add(lviArr(i))
                    allEmailCount += 1
                    AllEmails_perFile += 1
                    i += 1
                    ' Every value is recorded, so a second occurrence within the same call already
                    ' counts as a duplicate.
                    AllNumbersList.Add(strValue)
                    NumbersCount_perFile += 1
                    If i = batchSize Then
                        chkEmailFound = True
                        des_ctrl.Items.AddRange(lviArr.ToArray())
                        des_ctrl.Items(des_ctrl.items.count - 1).EnsureVisible()
                        lblTotalNumbers.Text = des_ctrl.Items.Count
                        Application.DoEvents()
                        lviArr = New List(Of ListViewItem)
                        i = 0
                        batchNo += 1
                        If (batchNo + 1) * batchSize > totalCount Then batchSize = totalCount - batchSize * batchNo
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Email counterpart of AddItemsInListPhone. AllUniqueEmailLst maps each first-seen address to
    ''' the full path of the file it came from and lasts across calls, while AllEmailLst is cleared
    ''' here and receives only the addresses that get rows in this call.
    ''' </summary>
    Private Sub AddItemsInList(ByVal des_ctrl As Object, ByVal oVariant As MatchCollection)
        My.Forms.frmSave.chkSaveFileName.Enabled = True
        AllEmailLst.Clear()
        Dim d As AddIteminList
        Dim i, j As Integer
        Dim lviArr As List(Of ListViewItem)
        Dim lastIndex, batchSize, batchNo As Integer
        Dim totalCount As Integer
        Dim strEmail As String
        If des_ctrl.InvokeRequired Then
            d = New AddIteminList(AddressOf AddItemsInList)
            Me.Invoke(d, New Object() {des_ctrl, oVariant})
        Else
            lviArr = New List(Of ListViewItem)
            strEmail = ""
            i = 0
            batchSize = 0
            lastIndex = des_ctrl.Items.count
            batchNo = 0
            j = 0
            totalCount = oVariant.Count
            batchSize = totalCount
            If batchSize > 700 Then batchSize = 700
            If removeDuplicate Then
                For Each oMatch As Match In oVariant
                    If stopPro Then Exit For
                    strEmail = oMatch.Value.Trim().ToLower()
                    ' Keys are already lower-cased and trimmed, so addresses that differ only in
                    ' case or surrounding spaces count as one.
                    If Not AllUniqueEmailLst.ContainsKey(strEmail) Then
                        lastIndex += 1
                        AllUniqueEmailLst.Add(strEmail, FileToProcess)
                        AllEmailLst.Add(strEmail)
                        lviArr.Add(New ListViewItem(CStr(lastIndex)))
                        lviArr(j).SubItems.Add(strEmail)
                        lviArr(j).SubItems.Add(Path.GetFileName(FileToProcess))
                        lviArr(j).SubItems.Add(FileToProcess)
                        lviArr(j).ImageIndex = 0
                        ItemsArrTempFull.Add(lviArr(j))
                        uniqueEmails_perFile += 1
                        allEmailCount += 1
                        j += 1
                    Else
                        dupEmails_perFile += 1
                        AlldupEmailsCount += 1
                    End If
                    AllEmails_perFile += 1
                    i += 1
                    If i = batchSize Then
                        chkEmailFound = True
                        des_ctrl.Items.AddRange(lviArr.ToArray())
                        des_ctrl.Items(des_ctrl.Items.Count - 1).EnsureVisible()
                        lblUniqueEmails.Text = AllUniqueEmailLst.Count.ToString()
                        lblDuplicateEmails.Text = AlldupEmailsCount
                        ' Here allEmailCount counts only rows, which are unique addresses, so
                        ' duplicates are added back to show all matches seen. For example, 8
                        ' unique plus 2 repeats shows 10.
                        lblTotalEmails.Text = allEmailCount + AlldupEmailsCount
                        Application.DoEvents()
                        lviArr = New List(Of ListViewItem)
                        i = 0
                        j = 0
                        batchNo += 1
                        If (batchNo + 1) * batchSize > totalCount Then batchSize = totalCount - batchSize * batchNo
                    End If
                Next
            Else
                For Each oMatch As Match In oVariant
                    If stopPro Then Exit For
                    strEmail = oMatch.Value.Trim().ToLower()
                    If Not AllUniqueEmailLst.ContainsKey(strEmail) Then
                        AllUniqueEmailLst.Add(strEmail, FileToProcess)
                        uniqueEmails_perFile += 1
                    Else
                        dupEmails_perFile += 1
                        AlldupEmailsCount += 1
                    End If
                    lastIndex += 1
                    AllEmailLst.Add(strEmail)
                    lviArr.Add(New ListViewItem(CStr(lastIndex)))
                    lviArr(i).SubItems.Add(strEmail)
                    lviArr(i).SubItems.Add(Path.GetFileName(FileToProcess))
                    lviArr(i).SubItems.Add(FileToProcess)
                    lviArr(i).ImageIndex = 0
                    ItemsArrTempFull.Add(lviArr(i))
                    allEmailCount += 1
                    AllEmails_perFile += 1
                    i += 1
                    If i = batchSize Then
                        chkEmailFound = True
                        des_ctrl.Items.AddRange(lviArr.ToArray())
                        des_ctrl.Items(des_ctrl.items.count - 1).EnsureVisible()
                        lblUniqueEmails.Text = AllUniqueEmailLst.Count.ToString()
                        lblDuplicateEmails.Text = AlldupEmailsCount
                        ' In this mode allEmailCount already includes repeats, because each match
                        ' gets a row.
                        lblTotalEmails.Text = allEmailCount
                        Application.DoEvents()
                        lviArr = New List(Of ListViewItem)
                        i = 0
                        batchNo += 1
                        If (batchNo + 1) * batchSize > totalCount Then batchSize = totalCount - batchSize * batchNo
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Public entry point that always targets lstEmailList, then pumps the UI once more after
    ''' loading.
    ''' </summary>
    Public Sub ExtractEmailsAndLoadInListFrom(ByVal oVariant As MatchCollection)
        AddItemsInList(lstEmailList, oVariant)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens FileToProcess in Excel after resetting the counters. countExcelFiles runs only when
    ''' the workbook produced an active window.
    ''' </summary>
    Private Sub openExcelFiles()
        resetCounters()
        Dim oldCulture As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' The Excel automation calls run under en-US culture. The previous culture is restored
        ' separately on the success path and in the catch block.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            ' A new Excel instance is created only when oExcel is Nothing, so an instance left
            ' from an earlier call is reused. The hidden instance is set not to show alerts and to
            ' ignore remote requests.
            If oExcel Is Nothing Then
                oExcel = CreateObject("Excel.Application")
                oExcel.IgnoreRemoteRequests = True
                oExcel.DisplayAlerts = False
                oExcel.Visible = False
            End If
            oExcel.UserControl = True
            ' The workbook is opened read-write with an empty password argument.
            oExcel.Workbooks.Open(Filename:=FileToProcess, Password:="", ReadOnly:=False)
            If oExcel.ActiveWindow IsNot Nothing Then countExcelFiles()
            ' The workbook and Excel are released before the culture is restored.
            releaseObjects()
            Thread.CurrentThread.CurrentCulture = oldCulture
        Catch ex As Exception
            ' Any failure is written to column 3 of the file's row and flagged in errChk, and the
            ' workbook and Excel are released as on success. The exception is not rethrown.
            SetText(lstFiles, G_Lvi.SubItems(3), ex.Message)
            errChk = True
            releaseObjects()
            Thread.CurrentThread.CurrentCulture = oldCulture
        End Try
    End Sub
End Class
