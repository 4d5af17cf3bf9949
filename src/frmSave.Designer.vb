<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSave
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.panelSave = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.chkSaveFileName = New System.Windows.Forms.CheckBox()
        Me.btnCancelSave = New System.Windows.Forms.Button()
        Me.btnSaveEmails = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nlv_radio = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.csv_radio = New System.Windows.Forms.RadioButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.panelSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelSave
        '
        Me.panelSave.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelSave.Controls.Add(Me.Panel1)
        Me.panelSave.Controls.Add(Me.Panel10)
        Me.panelSave.Controls.Add(Me.chkSaveFileName)
        Me.panelSave.Controls.Add(Me.btnCancelSave)
        Me.panelSave.Controls.Add(Me.btnSaveEmails)
        Me.panelSave.Controls.Add(Me.Label9)
        Me.panelSave.Controls.Add(Me.nlv_radio)
        Me.panelSave.Controls.Add(Me.Panel14)
        Me.panelSave.Controls.Add(Me.csv_radio)
        Me.panelSave.Controls.Add(Me.Panel15)
        Me.panelSave.Controls.Add(Me.Panel16)
        Me.panelSave.Controls.Add(Me.Panel17)
        Me.panelSave.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelSave.Location = New System.Drawing.Point(3, 4)
        Me.panelSave.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.panelSave.Name = "panelSave"
        Me.panelSave.Size = New System.Drawing.Size(343, 162)
        Me.panelSave.TabIndex = 113
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.Location = New System.Drawing.Point(5, 107)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(184, 1)
        Me.Panel1.TabIndex = 82
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.DarkGray
        Me.Panel10.Location = New System.Drawing.Point(198, 36)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1, 116)
        Me.Panel10.TabIndex = 81
        '
        'chkSaveFileName
        '
        Me.chkSaveFileName.AutoSize = True
        Me.chkSaveFileName.Checked = True
        Me.chkSaveFileName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveFileName.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaveFileName.Location = New System.Drawing.Point(10, 114)
        Me.chkSaveFileName.Name = "chkSaveFileName"
        Me.chkSaveFileName.Size = New System.Drawing.Size(116, 21)
        Me.chkSaveFileName.TabIndex = 80
        Me.chkSaveFileName.Text = "Save File Name"
        Me.chkSaveFileName.UseVisualStyleBackColor = True
        '
        'btnCancelSave
        '
        Me.btnCancelSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelSave.ForeColor = System.Drawing.Color.DarkRed
        Me.btnCancelSave.Location = New System.Drawing.Point(208, 77)
        Me.btnCancelSave.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnCancelSave.Name = "btnCancelSave"
        Me.btnCancelSave.Size = New System.Drawing.Size(119, 29)
        Me.btnCancelSave.TabIndex = 73
        Me.btnCancelSave.Text = "Cancel"
        Me.btnCancelSave.UseVisualStyleBackColor = True
        '
        'btnSaveEmails
        '
        Me.btnSaveEmails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveEmails.ForeColor = System.Drawing.Color.DarkRed
        Me.btnSaveEmails.Location = New System.Drawing.Point(208, 39)
        Me.btnSaveEmails.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnSaveEmails.Name = "btnSaveEmails"
        Me.btnSaveEmails.Size = New System.Drawing.Size(119, 29)
        Me.btnSaveEmails.TabIndex = 73
        Me.btnSaveEmails.Text = "Save Emails"
        Me.btnSaveEmails.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Firebrick
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(6, 6)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(201, 16)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "Save Extracted Emails As :"
        '
        'nlv_radio
        '
        Me.nlv_radio.AutoSize = True
        Me.nlv_radio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nlv_radio.Location = New System.Drawing.Point(10, 70)
        Me.nlv_radio.Name = "nlv_radio"
        Me.nlv_radio.Size = New System.Drawing.Size(142, 21)
        Me.nlv_radio.TabIndex = 6
        Me.nlv_radio.Text = "Line Delimited (*.txt)"
        Me.nlv_radio.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(1, 0)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(341, 1)
        Me.Panel14.TabIndex = 71
        '
        'csv_radio
        '
        Me.csv_radio.AutoSize = True
        Me.csv_radio.Checked = True
        Me.csv_radio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.csv_radio.Location = New System.Drawing.Point(10, 38)
        Me.csv_radio.Name = "csv_radio"
        Me.csv_radio.Size = New System.Drawing.Size(176, 21)
        Me.csv_radio.TabIndex = 5
        Me.csv_radio.TabStop = True
        Me.csv_radio.Text = "CSV File (Opens in EXCEL)"
        Me.csv_radio.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel15.Location = New System.Drawing.Point(1, 161)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(341, 1)
        Me.Panel15.TabIndex = 70
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel16.Location = New System.Drawing.Point(342, 0)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1, 162)
        Me.Panel16.TabIndex = 66
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1, 162)
        Me.Panel17.TabIndex = 65
        '
        'frmSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 171)
        Me.Controls.Add(Me.panelSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSave"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Save Extracted Emails"
        Me.panelSave.ResumeLayout(False)
        Me.panelSave.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelSave As System.Windows.Forms.Panel
    Friend WithEvents chkSaveFileName As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancelSave As System.Windows.Forms.Button
    Friend WithEvents btnSaveEmails As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents nlv_radio As System.Windows.Forms.RadioButton
    Friend WithEvents csv_radio As System.Windows.Forms.RadioButton
End Class
