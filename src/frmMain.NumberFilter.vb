' Filters a ListView of phone numbers by drop rules and keep rules, then rewrites the list, and
' can restore the full list. Control access goes through Invoke on the control's thread.
' NumberFilter copies the rows into a string list through getLstString, which shares the counter
' and listedNumber fields with it. The drop rules remove any number that matches a length,
' substring, prefix or suffix, and then each keep rule removes numbers that match none of its
' values. When no drop rule is given, the first keep rule gathers rows through removeKeeps
' instead. The survivors (or AllNumbersList, in removeNumFilter) are written back in batches
' through FilterDeles, after which frmpro is closed and the FilterApply or FilterRemove flag is
' cleared.
Imports System.Text.RegularExpressions
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Delegate Sub AddIteminList(des_ctrl As Object, oVar As MatchCollection)
    Public Delegate Sub AddIteminListPhone(des_ctrl As Object, oVar As MatchCollection)
    Public Delegate Sub AddItemsTo(des_ctrl As Object, i As Integer, Filename As String, Filepath As String)
    Public Delegate Sub AddItemsToEmailList(des_ctrl As Object, Filename As String, Filepath As String)
    Public Delegate Sub AddlstFileUniqOrDuplicate(des_ctrl As Object, uniq As Integer, dup As Integer, all As Integer, col As Integer)
    Public Delegate Sub FilterDele(des_ctrl As Object, lstcounter As Integer, liststring As Object)
    Public Delegate Sub GetAndLoadText(des_ctrl As RichTextBox, Filename As String)
    Public Delegate Sub SetListText(iControl As ListView, lstKeys As String, subIndex As Integer, textStr As Double)
    Public Delegate Sub SetControlText(iControl As Object, temp As Object, text As String)
    Public Delegate Sub addListRow(des_ctrl As Object, oVar As Object)
    Public Delegate Sub addlstemails(des_ctrl As Object, i As Integer, email As String)
    Public Delegate Sub inserting(ls As Object)
    Public Delegate Sub removeKeep(lstList As Object, lstRow As Integer, keep As Object, keeprow As Integer, tempnumlist As Object, keepString As String)
    Public Delegate Sub selectTabPage(tab As Object, i As Integer)

    ''' <summary>
    ''' The Num lists hold keep values and the Rnum lists hold drop values, each for length,
    ''' substring, prefix or suffix; an empty list means no rule of that kind. Drop rules run before
    ''' keep rules, each set in the order length, substring, prefix, suffix.
    ''' </summary>
    Public Sub NumberFilter(lstNumber As ListView, lstColumn As Integer, NumDigit As List(Of Integer), NumStart As List(Of String), NumEnd As List(Of String), NumContain As List(Of String), RnumDigit As List(Of Integer), RnumStart As List(Of String), RnumEnd As List(Of String), RnumContain As List(Of String))

        Dim NumberList As New List(Of String)
        ' Becomes True once any rule runs; only then is the ListView cleared and refilled, so a
        ' call with every list empty leaves the rows untouched.
        Dim status As Boolean = False
        ' listedNumber and counter are form fields shared with getLstString, so they are reset
        ' before the copy loop drives them.
        listedNumber = ""
        counter = 0

        ' Only the drop rules copy the ListView text into NumberList. With no drop rule, NumberList
        ' stays empty and the first keep rule below goes through removeKeeps on the ListView
        ' instead.
        If (RnumContain.Count <> 0) Or (RnumDigit.Count <> 0) Or (RnumEnd.Count <> 0) Or (RnumStart.Count <> 0) Then
            status = True
            ' The loop variable is the shared counter field, so getLstString, run by Invoke on the
            ' control's thread, sees the row index; whatever listedNumber holds after each call is
            ' appended, in row order.
            For counter = 0 To lstNumber.Items.Count - 1
                lstNumber.Invoke(New MethodInvoker(AddressOf getLstString))
                NumberList.Add(listedNumber)
            Next

            If (RnumDigit.Count <> 0) Then
                ' The For bound is read once, so after removals NumberList(i) throws once i passes
                ' the shortened end. The Catch ends the loop there.
                For i As Integer = 0 To NumberList.Count - 1
                    Try
                        For j As Integer = 0 To RnumDigit.Count - 1
                            If (NumberList(i).Length = RnumDigit(j)) Then
                                ' A number whose length matches any drop value is removed, and
                                ' stepping i back makes the outer Next revisit the same index,
                                ' which now holds the following number. Example: with lengths {7}
                                ' and the list "5551234", "5559876543", the first is removed, i
                                ' goes to -1 and then 0, and the 10-character number is checked
                                ' and kept.
                                NumberList.RemoveAt(i)
                                i -= 1
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        Exit For
                    End Try
                Next
            End If

            ' Same pattern as the length rule, matching by substring; the first matching value
            ' removes the number and ends the inner loop.
            If (RnumContain.Count <> 0) Then
                For i As Integer = 0 To NumberList.Count - 1
                    Try
                        For j As Integer = 0 To RnumContain.Count - 1
                            If (NumberList(i).Contains(RnumContain(j))) Then
                                NumberList.RemoveAt(i)
                                i -= 1
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        Exit For
                    End Try
                Next
            End If

            If (RnumStart.Count <> 0) Then
                For i As Integer = 0 To NumberList.Count - 1
                    Try
                        For j As Integer = 0 To RnumStart.Count - 1
                            If (NumberList(i).StartsWith(RnumStart(j))) Then
                                NumberList.RemoveAt(i)
                                i -= 1
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        Exit For
                    End Try
                Next
            End If

            If (RnumEnd.Count <> 0) Then
                For i As Integer = 0 To NumberList.Count - 1
                    Try
                        For j As Integer = 0 To RnumEnd.Count - 1
                            If (NumberList(i).EndsWith(RnumEnd(j))) Then
                                NumberList.RemoveAt(i)
                                i -= 1
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        Exit For
                    End Try
                Next
            End If
        End If

        ' Each keep rule narrows the result, so a number survives only if it matches at least one
        ' value of every keep list that is not empty. Example: lengths {10} and prefixes {"555"}
        ' keep "5551234567" but drop "4441234567" and "5551234".
        If (NumDigit.Count <> 0) Or (NumContain.Count <> 0) Or (NumStart.Count <> 0) Or (NumEnd.Count <> 0) Then
            ' NumberList holds what the drop rules left, even when they removed every number, or
            ' what an earlier keep rule kept. Only when neither has run does a rule read the
            ' ListView through removeKeeps, which fills NumberList.
            Dim listed As Boolean = status
            status = True
            If (NumberList.Count <> 0) Or listed Then
                If (NumDigit.Count <> 0) Then
                    For i As Integer = 0 To NumberList.Count - 1
                        Try
                            For j As Integer = 0 To NumDigit.Count - 1
                                ' A number is kept when its length is one of the listed lengths,
                                ' and removed once the last one has not matched. For example, with
                                ' length 10, "5551234" (7 characters) is removed.
                                If NumberList(i).Length = NumDigit(j) Then Exit For
                                ' The match test comes first, so a match on the last value exits
                                ' before this removal check is reached.
                                If j = NumDigit.Count - 1 Then
                                    NumberList.RemoveAt(i)
                                    i -= 1
                                End If
                            Next
                        Catch ex As Exception
                            Exit For
                        End Try
                    Next
                End If
            Else
                If (NumDigit.Count <> 0) Then
                    ' Setting listed makes each later keep rule filter the NumberList gathered
                    ' here, even if removeKeeps added nothing to it.
                    listed = True
                    For i As Integer = 0 To lstNumber.Items.Count - 1
                        For j As Integer = 0 To NumDigit.Count - 1
                            ' A number that one value keeps is not added again for another.
                            Dim kept As Integer = NumberList.Count
                            ' removeKeeps gets the row, the value list, the value index, the
                            ' target list and a mode name; the count comparison is the only sign
                            ' here of whether it kept the row.
                            removeKeeps(lstNumber, i, NumDigit, j, NumberList, "Digit")
                            If NumberList.Count > kept Then Exit For
                        Next
                    Next
                End If
            End If


            If (NumberList.Count <> 0) Or listed Then
                If (NumContain.Count <> 0) Then
                    For i As Integer = 0 To NumberList.Count - 1
                        Try
                            For j As Integer = 0 To NumContain.Count - 1
                                If NumberList(i).Contains(NumContain(j)) Then Exit For
                                If j = NumContain.Count - 1 Then
                                    NumberList.RemoveAt(i)
                                    i -= 1
                                End If
                            Next
                        Catch ex As Exception
                            Exit For
                        End Try
                    Next
                End If
            Else
                If (NumContain.Count <> 0) Then
                    listed = True
                    For i As Integer = 0 To lstNumber.Items.Count - 1
                        For j As Integer = 0 To NumContain.Count - 1
                            Dim kept As Integer = NumberList.Count
                            removeKeeps(lstNumber, i, NumContain, j, NumberList, "Contain")
                            If NumberList.Count > kept Then Exit For
                        Next
                    Next
                End If
            End If

            If (NumberList.Count <> 0) Or listed Then
                If (NumStart.Count <> 0) Then
                    For i As Integer = 0 To NumberList.Count - 1
                        Try
                            For j As Integer = 0 To NumStart.Count - 1
                                If NumberList(i).StartsWith(NumStart(j)) Then Exit For
                                If j = NumStart.Count - 1 Then
                                    NumberList.RemoveAt(i)
                                    i -= 1
                                End If
                            Next
                        Catch ex As Exception
                            Exit For
                        End Try
                    Next
                End If
            Else
                If (NumStart.Count <> 0) Then
                    listed = True
                    For i As Integer = 0 To lstNumber.Items.Count - 1
                        For j As Integer = 0 To NumStart.Count - 1
                            Dim kept As Integer = NumberList.Count
                            removeKeeps(lstNumber, i, NumStart, j, NumberList, "startWith")
                            If NumberList.Count > kept Then Exit For
                        Next
                    Next
                End If
            End If
            If (NumberList.Count <> 0) Or listed Then
                If (NumEnd.Count <> 0) Then
                    For i As Integer = 0 To NumberList.Count - 1
                        Try
                            For j As Integer = 0 To NumEnd.Count - 1
                                If NumberList(i).EndsWith(NumEnd(j)) Then Exit For
                                If j = NumEnd.Count - 1 Then
                                    NumberList.RemoveAt(i)
                                    i -= 1
                                End If
                            Next
                        Catch ex As Exception
                            Exit For
                        End Try
                    Next
                End If
            Else
                If (NumEnd.Count <> 0) Then
                    listed = True
                    For i As Integer = 0 To lstNumber.Items.Count - 1
                        For j As Integer = 0 To NumEnd.Count - 1
                            Dim kept As Integer = NumberList.Count
                            removeKeeps(lstNumber, i, NumEnd, j, NumberList, "endWith")
                            If NumberList.Count > kept Then Exit For
                        Next
                    Next
                End If
            End If
        End If

        ' The list is rewritten only when some rule ran; clearNums empties lstPhoneList on
        ' lstNumber's thread before the refill.
        If status Then
            lstNumber.Invoke(New MethodInvoker(Sub() clearNums()))
            Dim values As New List(Of ListViewItem)
            Dim counters As Integer = 0
            For i As Integer = 0 To NumberList.Count - 1
                ' New ListViewItem(i + 1) gets the 1-based position as its first-column text, and
                ' the number goes in as the second column.
                values.Add(New ListViewItem(i + 1))
                values(counters).SubItems.Add(NumberList(i))
                counters += 1
                ' Items are sent to FilterDeles in batches of 701. Example: 1500 numbers flush at
                ' i = 700 and at i = 1401, each with 701 items, and the last 98 go in the call
                ' after the loop.
                If counters = 701 Then
                    FilterDeles(lstNumber, i, values)
                    values.Clear()
                    counters = 0
                End If
            Next
            ' counters is reset whenever it reaches 701, so this test always holds; when the count
            ' is an exact multiple of 701, the final call gets an empty batch, and any exception
            ' from it is swallowed.
            If counters < 701 Then
                Try
                    FilterDeles(lstNumber, i, values)
                Catch ex As Exception

                End Try
            End If
        End If
        ' The progress form is closed through close_pro on its own thread when called from another
        ' thread, and directly otherwise; this runs whether or not any rule applied.
        If frmpro.InvokeRequired Then
            frmpro.Invoke(New MethodInvoker(AddressOf close_pro))
        Else
            frmpro.Close()
        End If
        ' FilterApply is cleared last, after the list has been rewritten and the progress form
        ' closed.
        FilterApply = False
    End Sub

    ''' <summary>
    ''' Called through Invoke on a ListView, so lstPhoneList is cleared on its UI thread.
    ''' </summary>
    Sub clearNums()
        lstPhoneList.Items.Clear()
    End Sub

    ''' <summary>
    ''' Restores lstPhoneList from AllNumbersList with the same 701-item batching and numbering as
    ''' NumberFilter.
    ''' </summary>
    Sub removeNumFilter()
        ' Any exception in the body ends the method through the empty Catch, skipping both the
        ' progress-form close and the FilterRemove reset.
        Try
            ' Only the counts are compared, so a filtered list that happens to have as many rows
            ' as AllNumbersList is left as it is.
            If AllNumbersList.Count <> lstPhoneList.Items.Count Then

                lstPhoneList.Invoke(New MethodInvoker(Sub() clearNums()))
                Dim values As New List(Of ListViewItem)
                Dim counters As Integer = 0
                For i As Integer = 0 To AllNumbersList.Count - 1
                    values.Add(New ListViewItem(i + 1))
                    values(counters).SubItems.Add(AllNumbersList(i))
                    counters += 1
                    If counters = 701 Then
                        FilterDeles(lstPhoneList, i, values)
                        values.Clear()
                        counters = 0
                    End If
                Next
                ' counters is below 701 here in every case, so the remaining batch, possibly
                ' empty, is always sent.
                If counters < 701 Then FilterDeles(lstPhoneList, i, values)
            End If
            If frmpro.InvokeRequired Then
                frmpro.Invoke(New MethodInvoker(AddressOf close_pro))
            Else
                frmpro.Close()
            End If
            ' FilterRemove is cleared only after the progress form has been closed.
            FilterRemove = False
        Catch ex As Exception

        End Try
    End Sub

End Class
