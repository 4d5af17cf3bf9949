''' <summary>
''' Stores the chosen save format and file-name option in shared flags, then calls the main form's
''' save routine; caption, label and button text come from shared fields set before the form loads.
''' </summary>
Public Class frmSave
    Public Shared formname As String
    Public Shared formlabel As String
    Public Shared formbtn As String
    Public Shared csv As Boolean = False
    Public Shared txt As Boolean = False
    Public Shared fileName As Boolean = False
    Private Sub btnSaveEmails_Click(sender As Object, e As EventArgs) Handles btnSaveEmails.Click
        ' If neither radio button is checked, csv and txt keep their values from the previous
        ' save.
        If csv_radio.Checked = True Then
            csv = True
            txt = False
        End If
        If nlv_radio.Checked = True Then
            csv = False
            txt = True
        End If
        If chkSaveFileName.Checked = True Then
            fileName = True
        ElseIf chkSaveFileName.Checked = False Then
            fileName = False
        End If
        ' The flags are set first so they are in place before this call.
        frmMain.saveDirectWithName()
        Me.Close()
    End Sub

    Private Sub btnCancelSave_Click(sender As Object, e As EventArgs) Handles btnCancelSave.Click
        Me.Close()
    End Sub

    Private Sub frmSave_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = frmSave.formname
        Label9.Text = frmSave.formlabel
        btnSaveEmails.Text = frmSave.formbtn
    End Sub
End Class
