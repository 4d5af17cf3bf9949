''' <summary>
''' Collects a folder and a comma-separated list of wildcard file patterns, then closes, leaving the
''' result in the shared dir and the instance extString. The change-folder button fills the folder
''' label from a folder browser. The load button builds the pattern list from the checkboxes.
''' Turning on "all files" or "load only" clears the other type checkboxes. Cancel closes without
''' touching either field.
''' </summary>
Public Class frmSearch_load
    Public Shared dir As String = ""
    Public extString As String = ""

    Private Sub frmSearch_load_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnLoadFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFiles.Click

        ' Starts from the full list, which is kept only when the all-files box is checked.
        extString = "*.doc,*.xls,*.ppt,*.pub,*.txt,*.rtf,*.pdf,*.htm,*.xml,*.ini,*.csv,*.xlt,*.dot,*.log,*.asp,*.php"
        If (chkAllFilesSerOn.Checked = False) Then
            extString = ""
            ' Later types append with a leading comma, so without Word checked, Excel alone yields
            ' ",*.xls,*.xlt".
            If (chkWordFiles.Checked = True) Then
                extString = "*.doc,*.rtf,*.dot"
            End If
            If (chkExcelFiles.Checked = True) Then
                extString += ",*.xls,*.xlt"
            End If
            If (chkPowerpointFiles.Checked = True) Then
                extString += ",*.ppt"
            End If
            If (chkTextFiles.Checked = True) Then
                extString += ",*.txt,*.ini,*.log"
            End If
            If (chkPDFFiles.Checked = True) Then
                extString += ",*.pdf"
            End If
            If (chkPublisherFiles.Checked = True) Then
                extString += ",*.pub"
            End If
            If (chkLoadOnly.Checked = True) Then
                ' Assigns rather than appends, so the combo box text replaces any earlier types
                ' and gains a leading comma.
                extString = "," + cmbLoadOnly.Text
            End If
            ' With nothing selected, the full list is used and the all-files box is checked again
            ' to match.
            If (extString = "") Then
                chkAllFilesSerOn.Checked = True
                extString = "*.doc,*.xls,*.ppt,*.pub,*.txt,*.rtf,*.pdf,*.htm,*.xml,*.ini,*.csv,*.xlt,*.dot,*.log,*.asp,*.php"
            End If
        End If
        ' Copied even when the label is empty.
        dir = lblSelectedDir.Text
        Me.Close()
    End Sub

    Private Sub btnCancelSer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelSer.Click
        Me.Close()
    End Sub

    Private Sub btnChangeFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkLoadOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Turning this on unchecks every other type box, load-only included.
    ''' </summary>
    Private Sub chkAllFilesSerOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (chkAllFilesSerOn.Checked = True) Then
            chkLoadOnly.Checked = False
            chkWordFiles.Checked = False
            chkExcelFiles.Checked = False
            chkPowerpointFiles.Checked = False
            chkPDFFiles.Checked = False
            chkPublisherFiles.Checked = False
            chkTextFiles.Checked = False
        End If
    End Sub

    Private Sub btnChangeFolder_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeFolder.Click
        FolderBrowserDialog1.Description = "Please select a folder to add files!"
        ' Clearing the path first makes a cancelled dialog leave it empty, which the check below
        ' reports.
        FolderBrowserDialog1.SelectedPath = ""
        FolderBrowserDialog1.ShowDialog()
        lblSelectedDir.Text = FolderBrowserDialog1.SelectedPath
        If (lblSelectedDir.Text = "") Then
            MsgBox("There is No Folder Selected!")
        End If
    End Sub

    ''' <summary>
    ''' The combo box is editable only while load-only is checked.
    ''' </summary>
    Private Sub chkLoadOnly_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoadOnly.CheckedChanged
        If (chkLoadOnly.Checked = True) Then
            chkAllFilesSerOn.Checked = False
            chkWordFiles.Checked = False
            chkExcelFiles.Checked = False
            chkPowerpointFiles.Checked = False
            chkPDFFiles.Checked = False
            chkPublisherFiles.Checked = False
            chkTextFiles.Checked = False
            cmbLoadOnly.Enabled = True
        Else
            cmbLoadOnly.Enabled = False
        End If
    End Sub
End Class
