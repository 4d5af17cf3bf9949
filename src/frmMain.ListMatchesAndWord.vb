' Collects regex matches (email addresses or phone numbers) from the file being processed into a
' ListView, while keeping running totals, per-file counters and dictionaries of unique values, and
' writes the counts to labels and to the file's row in lstFiles. Processing runs off the window's
' thread, so every UI write is marshalled with Invoke, either by the helper subs calling
' themselves again through a delegate or by inline MethodInvoker lambdas. startAnalyzingFiles
' picks an opener from a short extension code. openWordFiles resets the counters, makes sure two
' hidden Word instances exist, opens FileToProcess and calls countWordFiles. addItem reads the
' shared matchs collection and FileToProcess, so both must be set before it runs.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions.Regex
Imports System.Drawing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Global Declarations"

#End Region

#Region " Add Files into Listview and Analyze for other processes"


    ''' <summary>
    ''' Writes a summary into column col of row NumOfRow of the file list. With removeDuplicate set
    ''' it shows unique and duplicate counts, otherwise a total labelled as emails for column 2 and
    ''' as phones for any other column. addItem passes 2 for emails and 4 for phones.
    ''' </summary>
    Public Sub AddlstFileUniqOrDuplicates(ByVal des_ctrl As Object, ByVal uniq As Integer, ByVal dup As Integer, ByVal all As Integer, _
                                          ByVal col As Integer)
        ' Off the window's thread, the same call is re-sent through Me.Invoke with identical
        ' arguments, which blocks until it finishes, so the Else branch only ever runs on the
        ' window's thread.
        If des_ctrl.InvokeRequired Then
            Dim d As New AddlstFileUniqOrDuplicate(AddressOf AddlstFileUniqOrDuplicates)
            Me.Invoke(d, New Object() {des_ctrl, uniq, dup, all, col})
        Else
            ' A NumOfRow outside the rows or a missing subitem raises an error that is swallowed,
            ' leaving the row unchanged.
            Try
                If removeDuplicate Then
                    des_ctrl.Items(NumOfRow).SubItems(col).Text = ("Unique: " & uniq & ", Duplicate: " & dup)
                Else
                    If col = 2 Then
                        des_ctrl.Items(NumOfRow).SubItems(col).Text = "Total Emails: " & all
                    Else
                        des_ctrl.Items(NumOfRow).SubItems(col).Text = "Total Phone: " & all
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Adds a whole batch with one AddRange and scrolls to the last row. Because Invoke is
    ''' synchronous, the caller may clear its list as soon as this returns.
    ''' </summary>
    Public Sub addListRows(ByVal des_ctrl As Object, ByVal oVar As Object)
        If des_ctrl.InvokeRequired Then
            Dim d As New addListRow(AddressOf addListRows)
            Me.Invoke(d, New Object() {des_ctrl, oVar})
        Else
            Try
                des_ctrl.Items.AddRange(oVar.ToArray)
                ' With an empty list Count - 1 is -1, and the resulting error is swallowed by the
                ' Catch.
                des_ctrl.Items(des_ctrl.Items.Count - 1).EnsureVisible()
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub addItem(ByVal lstGetitems As ListView)

        Dim tmp As New List(Of ListViewItem)
        Dim lviCount As Integer = 0
        Dim FileCount As Integer = 0
        ' FileCount is 0, so every match is visited. stopPro is checked on each pass, and rows
        ' already gathered in tmp are still flushed after the loop.
        For zCount As Integer = FileCount To matchs.Count - 1
            If stopPro Then Exit For
            ' Without duplicate removal every match gets a row, but the dictionaries still record
            ' the first file each value appeared in. In this branch email duplicates are counted
            ' per file, but phone duplicates are not.
            If chkRemDups.Checked = False Then
                If lstGetitems.Name = "lstPhoneList" Then
                    CountOfNumber += 1
                Else
                    CountOfEmail += 1
                End If
                If lstGetitems.Name = "lstPhoneList" Then
                    AllNumbersList.Add(matchs(zCount).Value)
                    Allnumbers_perFile += 1
                    If UniqueNumbersList.ContainsKey(matchs(zCount).Value) = False Then
                        UniqueNumbersList.Add(matchs(zCount).Value, Path.GetFileName(FileToProcess))
                    End If
                    ' The row text is the running count, so numbering continues across files. The
                    ' match and the file name become subitems 1 and 2.
                    tmp.Add(New ListViewItem(CountOfNumber))
                Else
                    AllEmailLst.Add(matchs(zCount).Value)
                    AllEmails_perFile += 1
                    If AllUniqueEmailLst.ContainsKey(matchs(zCount).Value) = False Then
                        AllUniqueEmailLst.Add(matchs(zCount).Value, Path.GetFileName(FileToProcess))
                        uniqueEmails_perFile += 1
                    Else
                        dupEmails_perFile += 1
                        AlldupEmailsCount += 1
                    End If
                    tmp.Add(New ListViewItem(CountOfEmail))
                End If
                Try
                    tmp.Item(lviCount).SubItems.Add(matchs(zCount).Value)
                    tmp.Item(lviCount).SubItems.Add(Path.GetFileName(FileToProcess))
                    lviCount += 1
                Catch ex As Exception
                End Try
                ' Rows are flushed in batches of 700 to limit cross-thread calls. For example,
                ' 1500 matches flush at 700 and 1400, and the last 100 are flushed after the loop.
                If lviCount = 700 Then
                    addListRows(lstGetitems, tmp)
                    tmp.Clear()
                    lviCount = 0
                End If
            Else
                ' With duplicate removal only the first occurrence of a value across all processed
                ' files gets a row. The key is the matched text exactly as found, so differently
                ' formatted numbers count as distinct.
                If lstGetitems.Name = "lstPhoneList" Then
                    AllNumbersList.Add(matchs(zCount).Value)
                    Allnumbers_perFile += 1


                    If UniqueNumbersList.ContainsKey(matchs(zCount).Value) = False Then
                        UniqueNumbersList.Add(matchs(zCount).Value, Path.GetFileName(FileToProcess))
                        CountOfNumber += 1
                        tmp.Add(New ListViewItem(CountOfNumber))
                        tmp.Item(lviCount).SubItems.Add(matchs(zCount).Value)
                        tmp.Item(lviCount).SubItems.Add(Path.GetFileName(FileToProcess))
                        lviCount += 1
                        NumbersCount_perFile += 1
                    Else
                        dupNumbersCount_perFile += 1
                    End If
                Else
                    AllEmailLst.Add(matchs(zCount).Value)
                    AllEmails_perFile += 1

                    If AllUniqueEmailLst.ContainsKey(matchs(zCount).Value) = False Then
                        AllUniqueEmailLst.Add(matchs(zCount).Value, Path.GetFileName(FileToProcess))
                        CountOfEmail += 1
                        tmp.Add(New ListViewItem(CountOfEmail))
                        tmp.Item(lviCount).SubItems.Add(matchs(zCount).Value)
                        tmp.Item(lviCount).SubItems.Add(Path.GetFileName(FileToProcess))
                        lviCount += 1
                        uniqueEmails_perFile += 1
                        ' The unique label is refreshed after each new email, at the cost of one
                        ' blocking Invoke per unique email. Phones get no such live update.
                        Me.Invoke(New MethodInvoker(Sub() lblUniqueEmails.Text = uniqueEmails_perFile))
                    Else
                        dupEmails_perFile += 1
                        AlldupEmailsCount += 1
                    End If
                End If
                If lviCount = 700 Then
                    addListRows(lstGetitems, tmp)
                    tmp.Clear()
                    lviCount = 0
                End If
            End If
        Next
        ' lviCount is reset to 0 whenever it reaches 700, so it cannot be 700 here and this flush
        ' always runs, even with an empty tmp.
        If lviCount <> 700 Then addListRows(lstGetitems, tmp) : tmp.Clear() : lviCount = 0

        ' This runs on a worker thread, and the counters are labels of the window, so they are
        ' written on the window's thread.
        Me.Invoke(New MethodInvoker(Sub()
                                        lblFiles.Text = lstFiles.Items.Count
                                        lblUniqueEmails.Text = AllUniqueEmailLst.Count
                                        lblDuplicateEmails.Text = AlldupEmailsCount

                                        ' The phone total shows the unique count when duplicates
                                        ' are removed and every match otherwise.
                                        If lstGetitems.Name = "lstPhoneList" Then
                                            If chkRemDups.Checked Then
                                                lblTotalNumbers.Text = UniqueNumbersList.Count
                                            Else
                                                lblTotalNumbers.Text = AllNumbersList.Count
                                            End If
                                        Else
                                            lblTotalEmails.Text = AllEmailLst.Count
                                            lblUniqueEmails.Text = AllUniqueEmailLst.Count
                                            lblDuplicateEmails.Text = AlldupEmailsCount
                                        End If
                                    End Sub))

        ' Per-file counters go to column 4 for phones and column 2 for emails of the current row.
        ' They are not reset here, so they rely on resetCounters having run before.
        If lstGetitems.Name = "lstPhoneList" Then
            AddlstFileUniqOrDuplicates(lstFiles, NumbersCount_perFile, dupNumbersCount_perFile, Allnumbers_perFile, 4)
        Else
            AddlstFileUniqOrDuplicates(lstFiles, uniqueEmails_perFile, dupEmails_perFile, AllEmails_perFile, 2)
        End If
    End Sub
    Private Sub startAnalyzingFiles()
        ' FileExtenstion is compared with a dot plus two letters, so it must already be cut to
        ' that length. Both ".do" and ".rt" go to Word, and any other value does nothing.
        If FileExtenstion = ".do" Or FileExtenstion = ".rt" Then
            openWordFiles()
        ElseIf FileExtenstion = ".xl" Then
            openExcelFiles()
        ElseIf FileExtenstion = ".pd" Then
            openAndCountPdfFiles()
        ElseIf FileExtenstion = ".pp" Then
            openPowerPointFiles()
        ElseIf FileExtenstion = ".pu" Then
            openAndCountPublisherFiles()
        End If
    End Sub
    Private Sub openWordFiles()

        Call resetCounters()

        Try
            Dim oDoc As Object = Nothing
            ' Reading Windows.Count throws if oWord is Nothing or its instance has gone away. In
            ' that case a new hidden Word is created; otherwise the running instance is reused for
            ' the next file.
            Try
                Dim dummy As Integer = oWord.Windows.Count
            Catch ex As Exception
                oWord = CreateObject("Word.Application")
                oWord.Visible = False
            End Try
            Try
                Dim dummy As Integer = oWordTemp.Windows.Count
            Catch ex As Exception
                oWordTemp = CreateObject("Word.Application")
                oWordTemp.Visible = False
            End Try
            oWord.Visible = False
            Try
                ' Word version 11 or lower opens with Documents.Open and newer versions with
                ' OpenNoRepairDialog. Encoding 65001 is the UTF-8 code page. If either call
                ' throws, the Catch retries with Documents.Open, and a second failure reaches the
                ' outer Catch.
                If oWord.Version <= 11 Then
                    oDoc = oWord.Documents.Open(FileName:=FileToProcess, ConfirmConversions:=False, ReadOnly:=False, _
                                         AddToRecentFiles:=False, PasswordDocument:="", PasswordTemplate:="", _
                                         Revert:=False, WritePasswordDocument:="", WritePasswordTemplate:="", Format:=0, _
                                         Encoding:=65001, OpenAndRepair:=False)
                Else
                    oDoc = oWord.Documents.OpenNoRepairDialog(FileName:=FileToProcess, ConfirmConversions:=False, _
                                                          ReadOnly:=False, AddToRecentFiles:=False, PasswordDocument:="", _
                                                          PasswordTemplate:="", Revert:=False, WritePasswordDocument:="", _
                                                          WritePasswordTemplate:="", Format:=0, Encoding:=65001, OpenAndRepair:=False)
                End If

            Catch ex As Exception
                oDoc = oWord.Documents.Open(FileName:=FileToProcess, ConfirmConversions:=False, ReadOnly:=False, _
                                     AddToRecentFiles:=False, PasswordDocument:="", PasswordTemplate:="", _
                                     Revert:=False, WritePasswordDocument:="", WritePasswordTemplate:="", Format:=0, _
                                     Encoding:=65001, OpenAndRepair:=False)
            End Try

            ' Spelling and grammar marks are hidden while counting and restored afterwards. If
            ' countWordFiles throws, the restore is skipped and the outer Catch runs instead.
            oDoc.ShowGrammaticalErrors = False
            oDoc.ShowSpellingErrors = False

            countWordFiles()

            oDoc.ShowGrammaticalErrors = True
            oDoc.ShowSpellingErrors = True

            Call releaseObjects()
            oDoc = Nothing
        Catch ex As Exception
            ' Any failure writes its message into column 3 of the current file's row, sets errChk
            ' and releases the Word objects, as a success does.
            SetText(lstFiles, G_Lvi.SubItems(3), ex.Message)
            errChk = True
            Call releaseObjects()
        End Try

    End Sub
#End Region

End Class
