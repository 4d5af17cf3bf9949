''' <summary>
''' Email filter dialog: keeps the addresses that hold any of the "contains" words and none of the
''' "does not contain" words. The words are Shared, as the filter reads them on a worker thread.
''' </summary>
Public Class frmFilter
    Public Shared check As Boolean = False
    Public Shared contain As String = ""
    Public Shared notcontain As String = ""

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        contain = txtContains.Text
        notcontain = txtNotContains.Text
        check = True
        frmMain.flt_mail()
        ' The progress window hid this dialog, which ends it on Windows but not under Mono.
        If Not Me.Visible Then Me.Close()
    End Sub

    Private Sub btnRemoveFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveFilter.Click
        frmMain.startRemoveFilter()
        If Not Me.Visible Then Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
