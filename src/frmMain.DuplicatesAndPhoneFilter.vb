' Rebuilds the email list without duplicates, filters the phone number list by user-chosen rules,
' and handles several menu and toolbar clicks on the main form. Email deduplication reloads
' lstEmailList from the AllUniqueEmailLst dictionary and adds rows in batches. Phone filtering
' starts in FilterNumbersCall, which collects criteria through a modal dialog and then runs the
' filter work on worker threads while a progress form is shown. ApplyFilter runs remove rules and
' then keep rules over AllNumbersList and repaints lstPhoneList. ApplyFilter and FilterDeles move
' list updates onto the UI thread when a worker calls them.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a message when the list is empty, does nothing when every collected email is already
    ''' unique, and otherwise reloads lstEmailList from AllUniqueEmailLst. Errors are passed over by
    ''' On Error Resume Next.
    ''' </summary>
    Public Sub removeDuplicateEmails()
        On Error Resume Next
        If lstEmailList.Items.Count = 0 Then
            EmptyMsg("Emails")
            Exit Sub
        Else
            ' Equal counts mean every collected email is already a unique key, so there is nothing
            ' to remove.
            If AllEmailLst.Count = AllUniqueEmailLst.Count Then
                MessageBox.Show("No duplicate emails found!", "No duplicate email", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            lstEmailList.Items.Clear()

            ' rang is the current batch size, x counts the batches already added, and TempCount
            ' holds the total number of unique emails.
            Dim rang, x, TempCount As Integer
            Dim lstRange As List(Of ListViewItem)
            rang = AllUniqueEmailLst.Count
            TempCount = rang
            ' The collected list becomes the unique list, so a second run finds no duplicates.
            AllEmailLst.Clear()
            AllEmailLst.AddRange(AllUniqueEmailLst.Keys)
            ' Rows are added in batches of at most 650 so the form can process events between
            ' batches instead of freezing.
            If rang > 650 Then
                rang = 650
            End If
            x = 0
            lstRange = New List(Of ListViewItem)

            Dim countr, i As Integer
            countr = 1
            i = 0

            ' Each row holds a running number, the email key, the file name, and the full path
            ' stored as the value.
            For Each kvp As KeyValuePair(Of String, String) In AllUniqueEmailLst
                lstRange.Add(New ListViewItem(countr))
                lstRange.Item(i).SubItems.Add(kvp.Key)
                lstRange.Item(i).SubItems.Add(Path.GetFileName(kvp.Value))
                lstRange.Item(i).SubItems.Add(kvp.Value)
                i += 1
                countr += 1

                If i = rang Then
                    lstEmailList.Items.AddRange(lstRange.ToArray)
                    i = 0
                    lstRange = New List(Of ListViewItem)
                    x += 1
                    ' When the next full batch would pass the total, rang shrinks to the remainder
                    ' so the last partial batch is still added. For 1500 emails, batches of 650
                    ' and 650 are added, then x=2 gives 3*650>1500, so rang becomes 1500-1300=200.
                    If (x + 1) * rang > TempCount Then
                        rang = TempCount - x * rang
                    End If
                       ' Lets the UI repaint and respond between batches.
                       Application.DoEvents()
                End If
            Next
        End If

    End Sub
  

    Private Sub mnuSaveReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuSaveReport.Click
        ' Saving the report runs the same path as a click on the preview menu item.
        mnuPreviewReport.PerformClick()
    End Sub

    Private Sub SaveEmailsCall()
        If lstEmailList.Items.Count = 0 Then
            EmptyMsg("Emails")
            Exit Sub
        End If
        If lstEmailList.Items.Count < 1 Then
            Exit Sub
        End If
        ' The filter string lists three output formats: CSV, line-delimited text and tab-delimited
        ' text.
        saveDirect("", "Comma Seperated File (*.csv) |*.csv|Text File Line Delimited(*.txt) |*.txt|Text File Tab Delimited (*.txt) |*.txt")
    End Sub

    Private Sub mnuDeactivate_Click(sender As System.Object, e As System.EventArgs) Handles mnuDeactivate.Click
        If MessageBox.Show("Do you want to Un-Register This Software on this Computer?", "Un-Register", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim res As Integer = De_RegisterME()
            ' A result of 1 means de-registration succeeded, so the register item replaces the
            ' deactivate item and the global flag is cleared.
            If res = 1 Then
                mnuDeactivate.Visible = False
                GlobalVariables.IsRegistered = False
                mnuRegister.Visible = True
            End If
        End If
    End Sub
    Public Sub addAllFoundItems()

        ' Adds every prepared item in a single AddRange call instead of adding them one by one.
        lstEmailList.Items.AddRange(ItemsArrTempFull.ToArray)

    End Sub

    Public Sub range()

        Dim rang, orang As Integer
        Dim TempCount As Integer
        Dim lstRange As List(Of ListViewItem)
        rang = 700
        orang = 0
        lstEmailList.BeginUpdate()

        TempCount = ItemsArrTempFull.Count
        For Each item As ListViewItem In ItemsArrTempFull
        Next

    End Sub
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click

        Me.Close()

    End Sub

    Private Sub tlbDeleteURLs_Click(sender As System.Object, e As System.EventArgs) Handles tlbDeleteURLs.Click
        ' The message appears only when lstFiles has no items at all, not when items exist but
        ' none is selected.
        If lstFiles.Items.Count > 0 Then
            For Each item As ListViewItem In lstFiles.SelectedItems
                lstFiles.Items.Remove(item)
            Next

        Else
            MessageBox.Show("NO Any File")
        End If
    End Sub

    Private Sub lstFiles_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstFiles.SelectedIndexChanged


    End Sub

    Private Sub txtEmails_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtEmails.TextChanged


    End Sub

    Private Sub lstPhoneList_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstPhoneList.SelectedIndexChanged

    End Sub


    
    Private Sub ToolStripButton1_Click_1(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        FilterNumbersCall()
    End Sub
    ''' <summary>
    ''' Lets the user choose phone filter criteria, then runs the selected filter work on a worker
    ''' thread behind a modal progress form.
    ''' </summary>
    Private Sub FilterNumbersCall()

        ' Fresh criteria lists are created on each call, so rules from an earlier run do not carry
        ' over into the dialog.
        strStart = New List(Of String)
        strEnd = New List(Of String)
        strContain = New List(Of String)
        strDigit = New List(Of Integer)

        RstrStart = New List(Of String)
        RstrEnd = New List(Of String)
        RstrContain = New List(Of String)
        RstrDigit = New List(Of Integer)
        frmpro = New frmprocessing
        Dim dialg As New filters
        dialg.ShowDialog()
        dialg.Dispose()

        Try

            ' FilterApply and FilterRemove are read after the modal filters dialog closes and
            ' decide which work runs. If both are set, both run one after the other.
            If FilterApply = True Then
                Dim t0 As Thread = New Thread(Sub() NumberFilter(lstPhoneList, 1, strDigit, strStart, strEnd, strContain, RstrDigit, RstrStart, RstrEnd, RstrContain))
                t0.Start()
                frmpro.Width = 275
                frmpro.Height = 114
                ' ShowDialog blocks this method until the progress form closes while the worker
                ' thread keeps running.
                frmpro.ShowDialog()
                If t0.IsAlive = True Then
                    Application.DoEvents()
                End If
            End If


            If FilterRemove = True Then
                Dim t1 As Thread = New Thread(AddressOf removeNumFilter)
                t1.Start()
                frmpro.Width = 275
                frmpro.Height = 114
                frmpro.ShowDialog()
                If t1.IsAlive = True Then
                    Application.DoEvents()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs all remove passes first and then all keep passes over a working copy of AllNumbersList,
    ''' and then shows the result in lstPhoneList.
    ''' </summary>
    Public Sub ApplyFilter()
        ' The filter repaints lstPhoneList, so a call from a worker thread re-runs it on the list's
        ' thread.
        If lstPhoneList.InvokeRequired Then
            lstPhoneList.Invoke(New MethodInvoker(AddressOf ApplyFilter))
            Exit Sub
        End If
        On Error Resume Next

        Dim numbersLeft As New List(Of String)
        ' Rules are applied to a copy, so AllNumbersList itself stays unchanged and the filter can
        ' be run again from the full set.
        numbersLeft.AddRange(AllNumbersList)

        Dim i, j As Integer
        Dim tempStr As String

        i = 0 : j = 0
        Dim Total As Integer
        ' Total tracks the current length of numbersLeft and is decremented on every removal.
        Total = AllNumbersList.Count

        If rem_digitcounts.Count > 0 Then

            While i < Total
                Application.DoEvents()
                tempStr = numbersLeft(i)
                ' Only the digit-count test strips commas, slashes, hyphens, parentheses and
                ' spaces. For example, "(555) 123-4567" becomes "5551234567", which has length 10.
                tempStr = System.Text.RegularExpressions.Regex.Replace(tempStr, "[\,\/\-\(\)\ ]+", "")

                If rem_digitcounts.Contains(tempStr.Length) Then
                    numbersLeft.Remove(numbersLeft(i))
                    Total -= 1
                Else
                    i += 1
                End If
            End While

        End If

        i = 0

        ' Prefix, suffix and contains rules test the number exactly as stored, separators
        ' included.
        If rem_startwith.Count > 0 Then
            While i < Total
                Application.DoEvents()
                tempStr = numbersLeft(i)
                For Each tempData As String In rem_startwith
                    If tempStr.StartsWith(tempData) = True Then
                        numbersLeft.RemoveAt(i)
                        Total -= 1
                        ' Moving i back cancels the increment below, so the entry that shifts into
                        ' the removed slot is tested next.
                        i -= 1
                        Exit For
                    End If
                Next
                i += 1
            End While
        End If

        i = 0
        If rem_endwith.Count > 0 Then
            While i < Total
                Application.DoEvents()
                tempStr = numbersLeft(i)
                For Each tempData As String In rem_endwith
                    If tempStr.EndsWith(tempData) = True Then
                        numbersLeft.Remove(tempStr)
                        Total -= 1
                        i -= 1
                        Exit For
                    End If
                Next
                i += 1
            End While

        End If

        i = 0

        If rem_stringwithin.Count > 0 Then
            While i < Total
                Application.DoEvents()
                tempStr = numbersLeft(i)
                For Each tempData As String In rem_stringwithin
                    If tempStr.IndexOf(tempData) >= 0 Then
                        numbersLeft.Remove(tempStr)
                        Total -= 1
                        i -= 1
                        Exit For
                    End If
                Next
                i += 1
            End While
        End If

        ' Keep rules move matches out of numbersLeft into tempList. A number taken by an earlier
        ' keep pass is never tested by a later one, so the list order follows the pass order:
        ' digit count, prefix, suffix, contains.
        Dim tempList As New List(Of String)
        i = 0
        Dim tofill As Boolean = False
        ' tofill records that at least one keep rule exists, even when that rule matches nothing.
        If keep_digitcounts.Count > 0 Then
            tofill = True

            While i < Total
                Application.DoEvents()
                tempStr = numbersLeft(i)
                tempStr = System.Text.RegularExpressions.Regex.Replace(tempStr, "[\,\/\-\(\)\ ]+", "")

                If keep_digitcounts.Contains(tempStr.Length) Then
                    tempList.Add(numbersLeft(i))
                    numbersLeft.RemoveAt(i)
                    Total -= 1
                Else
                    i += 1
                End If
            End While
        End If


        i = 0
        If keep_startwith.Count > 0 Then
            tofill = True

            While i < Total
                Application.DoEvents()
                tempStr = numbersLeft(i)
                For Each tempData As String In keep_startwith
                    If tempStr.StartsWith(tempData) = True Then
                        tempList.Add(tempStr)
                        numbersLeft.Remove(tempStr)
                        Total -= 1
                        i -= 1
                        Exit For
                    End If
                Next
                i += 1
            End While
        End If


        i = 0
        If keep_endwith.Count > 0 Then
            tofill = True

            While i < Total
                Application.DoEvents()
                tempStr = numbersLeft(i)

                For Each tempData As String In keep_endwith
                    If tempStr.EndsWith(tempData) = True Then
                        tempList.Add(tempStr)
                        numbersLeft.Remove(tempStr)
                        Total -= 1
                        i -= 1
                        Exit For
                    End If
                Next
                i += 1
            End While

        End If


        i = 0

        If keep_stringwithin.Count > 0 Then
            tofill = True

            While i < Total
                Application.DoEvents()
                tempStr = numbersLeft(i)
                For Each tempData As String In keep_stringwithin
                    If tempStr.IndexOf(tempData) >= 0 Then
                        tempList.Add(tempStr)
                        numbersLeft.Remove(tempStr)
                        Total -= 1
                        i -= 1
                        Exit For
                    End If
                    j += 1
                Next
                i += 1
            End While
        End If


        ' With no keep rules at all, every number that survived the remove passes is shown. With
        ' keep rules that match nothing, the list stays empty.
        If tofill = False And tempList.Count = 0 Then
            tempList.AddRange(numbersLeft)
        End If

        ' The list is repainted when a rule removed something, or when nothing was removed but the
        ' list view's count differs from the full set, for example after an earlier filter.
        If numbersLeft.Count < AllNumbersList.Count Or (numbersLeft.Count = AllNumbersList.Count And numbersLeft.Count <> lstPhoneList.Items.Count) Then

            lstPhoneList.Items.Clear()
            Dim tempcnt As Integer = 1
            Dim lstRange As New List(Of ListViewItem)
            For Each tmpstr As String In tempList
                ' Each row shows a running number, and the phone number goes into subitem 1.
                lstRange.Add(New ListViewItem(tempcnt))
                lstRange.Item(tempcnt - 1).SubItems.Add(tmpstr)

                tempcnt += 1
            Next
            lstPhoneList.Items.AddRange(lstRange.ToArray)

            ' Scrolls to the last row. When tempList is empty there is no last row, and the
            ' resulting error is passed over by On Error Resume Next.
            lstPhoneList.Items(lstPhoneList.Items.Count - 1).EnsureVisible()
            lstRange = Nothing
        End If
        numbersLeft = Nothing
        tempList = Nothing
    End Sub


    Private Sub TabControl2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl2.SelectedIndexChanged


    End Sub

    Private Sub TabControl2_Selected(sender As System.Object, e As System.Windows.Forms.TabControlEventArgs) Handles TabControl2.Selected

    End Sub

    ''' <summary>
    ''' Called with a control and a set of items. Called from a worker thread, it re-invokes itself
    ''' on the form's thread with the same arguments. On the UI thread, it appends the items to
    ''' lstPhoneList and scrolls to the last row.
    ''' </summary>
    Private Sub FilterDeles(ByVal des_ctrl As Object, ByVal lstcounter As Integer, ByVal liststring As Object)
        If (des_ctrl.InvokeRequired) Then

            Dim d As New FilterDele(AddressOf FilterDeles)
            Me.Invoke(d, New Object() {des_ctrl, lstcounter, liststring})
        Else
            lstPhoneList.Items.AddRange(liststring.ToArray)
            des_ctrl.Items(lstPhoneList.Items.Count - 1).EnsureVisible()

        End If
    End Sub

    Public Sub getLstString()

        ' Reads the phone number text from subitem 1 of the row at index counter, which is the
        ' column ApplyFilter fills.
        listedNumber = lstPhoneList.Items(counter).SubItems().Item(1).Text
    End Sub
End Class
