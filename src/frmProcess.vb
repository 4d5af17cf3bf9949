''' <summary>
''' Progress window for a running job. Loading it hides frmFilter and frmSave if either is showing.
''' Its Stop button sets frmMain.stopPro to ask for the job to stop.
''' </summary>
Public Class frmProcess
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click

        ' Only sets the flag; this form stays open and does not wait for the stop.
        frmMain.stopPro = True

    End Sub

    Private Sub frmProcess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmFilter.Visible = True Then
            frmFilter.Hide()
        End If
        If frmSave.Visible = True Then
            frmSave.Hide()
        End If
    End Sub

    Private Sub lblStatusPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatusPro.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMain.stopPro = True
    End Sub
End Class
