' Tests the second-column text of one list row against one keep value under a named rule, and adds
' the passing text to a caller-supplied collection, first switching to the form's thread when
' called from another thread.
Imports System.Net.Mail
Imports System.Collections.Concurrent

Partial Public Class frmMain
    Inherits Form

    Public Sub removeKeeps(ByVal lstList As Object, ByVal lstRow As Integer, ByVal keep As Object, ByVal keeprow As Integer, ByVal tempnumlist As Object, ByVal keepString As String)

        If lstList.InvokeRequired Then
            Dim d As New removeKeep(AddressOf Me.removeKeeps)
            ' Re-enters this method on the UI thread with the same arguments, so the Else branch
            ' does the work there; Invoke waits for it to finish.
            Me.Invoke(d, New Object() {lstList, lstRow, keep, keeprow, tempnumlist, keepString})
        Else

            ' Rule names match case-sensitively; an unknown name adds nothing.
            Select Case (keepString)
                Case "startWith"

                    If lstList.Items(lstRow).SubItems(1).Text.StartsWith(keep.Item(keeprow)) = True Then
                        tempnumlist.Add(lstList.Items(lstRow).SubItems(1).Text)
                    End If

                Case "endWith"

                    If lstList.Items(lstRow).SubItems(1).Text.EndsWith(keep.Item(keeprow)) = True Then
                        tempnumlist.Add(lstList.Items(lstRow).SubItems(1).Text)

                    End If

                Case "Digit"
                    ' Passes when the length equals the keep value, e.g. "12345" with a keep item
                    ' of 5.
                    If lstList.Items(lstRow).SubItems(1).Text.Length = keep.Item(keeprow) Then

                        tempnumlist.Add(lstList.Items(lstRow).SubItems(1).Text)

                    End If

                Case "Contain"
                    If lstList.Items(lstRow).SubItems(1).Text.Contains(keep.Item(keeprow)) = True Then
                        tempnumlist.Add(lstList.Items(lstRow).SubItems(1).Text)
                    End If

            End Select

        End If


    End Sub

End Class
