''' <summary>
''' A dialog that loads saved keep and remove filter text from FilterVariables into its boxes. On
''' apply, it splits each non-empty box at commas and appends the pieces to matching lists on
''' frmMain: keep boxes feed strDigit, strContain, strStart and strEnd, and remove boxes feed the
''' R-prefixed lists. Applying sets FilterApply and clears FilterRemove, while Button1 sets
''' FilterRemove instead, and only when FilterApply is not already set. The apply path closes the
''' form, but with every box empty it shows a message and stays open.
''' </summary>
Public Class filters
    Private Sub filters_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each of the eight boxes is refilled from its FilterVariables field, so the form opens
        ' showing whatever text those fields hold.
        rem_t_startwith.Text = FilterVariables.rem_istartwith
        rem_t_endwith.Text = FilterVariables.rem_iendwith
        rem_t_numbercontains.Text = FilterVariables.rem_istringwithin
        rem_t_digitnumber.Text = FilterVariables.rem_idigitcounts
        keep_t_startwith.Text = FilterVariables.keep_istartwith
        keep_t_endwith.Text = FilterVariables.keep_iendwith
        keep_t_numbercontains.Text = FilterVariables.keep_istringwithin
        keep_t_digitnumber.Text = FilterVariables.keep_idigitcounts
    End Sub
    Private Sub close_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles close_button.Click
        Me.Close()
    End Sub
    Private Sub filterpanel_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filterpanel_button.Click
        ' One non-empty box among the eight is enough to continue; if all are empty, the Else
        ' branch warns and exits before Me.Close.
        If keep_t_numbercontains.Text <> "" Or keep_t_digitnumber.Text <> "" Or keep_t_startwith.Text <> "" Or keep_t_endwith.Text <> "" Or rem_t_numbercontains.Text <> "" Or rem_t_numbercontains.Text <> "" Or rem_t_startwith.Text <> "" Or rem_t_endwith.Text <> "" Or rem_t_digitnumber.Text <> "" Then
            ' Splitting with RemoveEmptyEntries drops blanks, so "12,,34," gives "12" and "34".
            ' Spaces are kept, so "12, 34" gives "12" and " 34".
            Dim delimeter As String() = {","}
            Dim NTakeList As String()
            Dim x As String
            If keep_t_digitnumber.Text <> "" Then
                NTakeList = keep_t_digitnumber.Text.Split(delimeter, StringSplitOptions.RemoveEmptyEntries)
                For Each x In NTakeList
                    ' Items are appended and the list is not cleared here, so entries from an
                    ' earlier apply stay alongside new ones.
                    frmMain.strDigit.Add(x)
                Next
            End If
            
            If keep_t_numbercontains.Text <> "" Then
                NTakeList = keep_t_numbercontains.Text.Split(delimeter, StringSplitOptions.RemoveEmptyEntries)
                For Each x In NTakeList
                    frmMain.strContain.Add(x)
                Next
            End If
            If keep_t_startwith.Text <> "" Then
                NTakeList = keep_t_startwith.Text.Split(delimeter, StringSplitOptions.RemoveEmptyEntries)
                For Each x In NTakeList
                    frmMain.strStart.Add(x)
                Next
            End If
            If keep_t_endwith.Text <> "" Then
                NTakeList = keep_t_endwith.Text.Split(delimeter, StringSplitOptions.RemoveEmptyEntries)
                For Each x In NTakeList
                    frmMain.strEnd.Add(x)
                Next
            End If


            ' Remove boxes follow the same split-and-append pattern, but into the R-prefixed
            ' lists.
            If rem_t_numbercontains.Text <> "" Then
                NTakeList = rem_t_numbercontains.Text.Split(delimeter, StringSplitOptions.RemoveEmptyEntries)
                For Each x In NTakeList
                    frmMain.RstrContain.Add(x)
                Next
            End If
            If rem_t_startwith.Text <> "" Then
                NTakeList = rem_t_startwith.Text.Split(delimeter, StringSplitOptions.RemoveEmptyEntries)
                For Each x In NTakeList
                    frmMain.RstrStart.Add(x)
                Next
            End If
            If rem_t_endwith.Text <> "" Then
                NTakeList = rem_t_endwith.Text.Split(delimeter, StringSplitOptions.RemoveEmptyEntries)
                For Each x In NTakeList
                    frmMain.RstrEnd.Add(x)
                Next
            End If
            If rem_t_digitnumber.Text <> "" Then
                NTakeList = rem_t_digitnumber.Text.Split(delimeter, StringSplitOptions.RemoveEmptyEntries)
                For Each x In NTakeList
                    frmMain.RstrDigit.Add(x)
                Next
            End If
            ' Only reached after at least one box was non-empty, marking the run as apply mode
            ' rather than remove mode.
            FilterVariables.FilterApply = True
            FilterVariables.FilterRemove = False
        Else
            MsgBox("Not any item for Filter Phone Number")
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' When apply mode is already set, only a message is shown and the form stays open.
        If FilterVariables.FilterApply Then
            MsgBox("Not Filtered Phone Number")
        Else
            ' This branch runs only when FilterApply is False, so this line leaves it unchanged;
            ' FilterRemove then selects remove mode.
            FilterVariables.FilterApply = False
            FilterVariables.FilterRemove = True
            Me.Close()
        End If
    End Sub
End Class
