''' <summary>
''' Same behavior as frmProcess: loading it hides a visible frmFilter or frmSave, and Stop sets
''' frmMain.stopPro.
''' </summary>
Public Class frmprocessing
    ''' <summary>
    ''' Shared, so all instances use one value, which starts as False.
    ''' </summary>
    Public Shared process As Boolean = False
    Private Sub frmprocessing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmFilter.Visible = True Then
            frmFilter.Hide()
        End If
        If frmSave.Visible = True Then
            frmSave.Hide()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        frmMain.stopPro = True
    End Sub
End Class
