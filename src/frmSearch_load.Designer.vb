<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch_load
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbLoadOnly = New System.Windows.Forms.ComboBox()
        Me.chkLoadOnly = New System.Windows.Forms.CheckBox()
        Me.btnChangeFolder = New System.Windows.Forms.Button()
        Me.optNativeDirectory = New System.Windows.Forms.RadioButton()
        Me.optAllDirectories = New System.Windows.Forms.RadioButton()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.lblSelectedDir = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.chkTextFiles = New System.Windows.Forms.CheckBox()
        Me.chkPowerpointFiles = New System.Windows.Forms.CheckBox()
        Me.chkExcelFiles = New System.Windows.Forms.CheckBox()
        Me.chkPublisherFiles = New System.Windows.Forms.CheckBox()
        Me.chkPDFFiles = New System.Windows.Forms.CheckBox()
        Me.chkAllFilesSerOn = New System.Windows.Forms.CheckBox()
        Me.chkWordFiles = New System.Windows.Forms.CheckBox()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.btnCancelSer = New System.Windows.Forms.Button()
        Me.btnLoadFiles = New System.Windows.Forms.Button()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbLoadOnly)
        Me.GroupBox1.Controls.Add(Me.chkLoadOnly)
        Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(346, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(110, 59)
        Me.GroupBox1.TabIndex = 104
        Me.GroupBox1.TabStop = False
        '
        'cmbLoadOnly
        '
        Me.cmbLoadOnly.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoadOnly.Enabled = False
        Me.cmbLoadOnly.FormattingEnabled = True
        Me.cmbLoadOnly.Items.AddRange(New Object() {"*.doc", "*.docx", "*.xls", "*.xlsx", "*.ppt", "*.pub", "*.txt", "*.rtf", "*.pdf", "*.html", "*.htm", "*.xml", "*.ini", "*.csv", "*.*", "*.xlt", "*.dot", "*.log", "*.asp", "*.php"})
        Me.cmbLoadOnly.Location = New System.Drawing.Point(5, 26)
        Me.cmbLoadOnly.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmbLoadOnly.Name = "cmbLoadOnly"
        Me.cmbLoadOnly.Size = New System.Drawing.Size(97, 24)
        Me.cmbLoadOnly.TabIndex = 2
        '
        'chkLoadOnly
        '
        Me.chkLoadOnly.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLoadOnly.ForeColor = System.Drawing.Color.Indigo
        Me.chkLoadOnly.Location = New System.Drawing.Point(6, -10)
        Me.chkLoadOnly.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkLoadOnly.Name = "chkLoadOnly"
        Me.chkLoadOnly.Size = New System.Drawing.Size(100, 36)
        Me.chkLoadOnly.TabIndex = 80
        Me.chkLoadOnly.Text = "Or Load Only"
        Me.chkLoadOnly.UseVisualStyleBackColor = True
        '
        'btnChangeFolder
        '
        Me.btnChangeFolder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeFolder.ForeColor = System.Drawing.Color.Maroon
        Me.btnChangeFolder.Location = New System.Drawing.Point(369, 42)
        Me.btnChangeFolder.Name = "btnChangeFolder"
        Me.btnChangeFolder.Size = New System.Drawing.Size(189, 22)
        Me.btnChangeFolder.TabIndex = 103
        Me.btnChangeFolder.Text = "Change Folder"
        Me.btnChangeFolder.UseVisualStyleBackColor = True
        '
        'optNativeDirectory
        '
        Me.optNativeDirectory.AutoSize = True
        Me.optNativeDirectory.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNativeDirectory.ForeColor = System.Drawing.Color.Indigo
        Me.optNativeDirectory.Location = New System.Drawing.Point(411, 241)
        Me.optNativeDirectory.Name = "optNativeDirectory"
        Me.optNativeDirectory.Size = New System.Drawing.Size(150, 22)
        Me.optNativeDirectory.TabIndex = 101
        Me.optNativeDirectory.Text = "Only Native Directory"
        Me.optNativeDirectory.UseVisualStyleBackColor = True
        '
        'optAllDirectories
        '
        Me.optAllDirectories.AutoSize = True
        Me.optAllDirectories.Checked = True
        Me.optAllDirectories.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAllDirectories.ForeColor = System.Drawing.Color.Indigo
        Me.optAllDirectories.Location = New System.Drawing.Point(270, 241)
        Me.optAllDirectories.Name = "optAllDirectories"
        Me.optAllDirectories.Size = New System.Drawing.Size(133, 22)
        Me.optAllDirectories.TabIndex = 102
        Me.optAllDirectories.TabStop = True
        Me.optAllDirectories.Text = "All Sub Directories"
        Me.optAllDirectories.UseVisualStyleBackColor = True
        '
        'Panel82
        '
        Me.Panel82.BackColor = System.Drawing.Color.Lavender
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Location = New System.Drawing.Point(259, 360)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(335, 1)
        Me.Panel82.TabIndex = 100
        '
        'lblSelectedDir
        '
        Me.lblSelectedDir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedDir.ForeColor = System.Drawing.Color.Maroon
        Me.lblSelectedDir.Location = New System.Drawing.Point(12, 65)
        Me.lblSelectedDir.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSelectedDir.Name = "lblSelectedDir"
        Me.lblSelectedDir.Size = New System.Drawing.Size(335, 31)
        Me.lblSelectedDir.TabIndex = 98
        Me.lblSelectedDir.Text = "#"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Maroon
        Me.Label64.Location = New System.Drawing.Point(16, 47)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(147, 13)
        Me.Label64.TabIndex = 99
        Me.Label64.Text = "Your Selected Folder is :"
        '
        'chkTextFiles
        '
        Me.chkTextFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTextFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkTextFiles.Location = New System.Drawing.Point(65, 205)
        Me.chkTextFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkTextFiles.Name = "chkTextFiles"
        Me.chkTextFiles.Size = New System.Drawing.Size(169, 22)
        Me.chkTextFiles.TabIndex = 95
        Me.chkTextFiles.Text = "Text Files (TXT/INI/LOG)"
        Me.chkTextFiles.UseVisualStyleBackColor = True
        '
        'chkPowerpointFiles
        '
        Me.chkPowerpointFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerpointFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkPowerpointFiles.Location = New System.Drawing.Point(65, 181)
        Me.chkPowerpointFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkPowerpointFiles.Name = "chkPowerpointFiles"
        Me.chkPowerpointFiles.Size = New System.Drawing.Size(225, 22)
        Me.chkPowerpointFiles.TabIndex = 96
        Me.chkPowerpointFiles.Text = "Powerpoint Files (PPT/PPTX/PPTM)"
        Me.chkPowerpointFiles.UseVisualStyleBackColor = True
        '
        'chkExcelFiles
        '
        Me.chkExcelFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcelFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkExcelFiles.Location = New System.Drawing.Point(65, 157)
        Me.chkExcelFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkExcelFiles.Name = "chkExcelFiles"
        Me.chkExcelFiles.Size = New System.Drawing.Size(186, 22)
        Me.chkExcelFiles.TabIndex = 97
        Me.chkExcelFiles.Text = "Excel Files (XLS/XLSX/XLSM)"
        Me.chkExcelFiles.UseVisualStyleBackColor = True
        '
        'chkPublisherFiles
        '
        Me.chkPublisherFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPublisherFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkPublisherFiles.Location = New System.Drawing.Point(352, 138)
        Me.chkPublisherFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkPublisherFiles.Name = "chkPublisherFiles"
        Me.chkPublisherFiles.Size = New System.Drawing.Size(113, 22)
        Me.chkPublisherFiles.TabIndex = 92
        Me.chkPublisherFiles.Text = "Publisher (PUB)"
        Me.chkPublisherFiles.UseVisualStyleBackColor = True
        '
        'chkPDFFiles
        '
        Me.chkPDFFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPDFFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkPDFFiles.Location = New System.Drawing.Point(352, 112)
        Me.chkPDFFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkPDFFiles.Name = "chkPDFFiles"
        Me.chkPDFFiles.Size = New System.Drawing.Size(111, 22)
        Me.chkPDFFiles.TabIndex = 91
        Me.chkPDFFiles.Text = "PDF Files (PDF)"
        Me.chkPDFFiles.UseVisualStyleBackColor = True
        '
        'chkAllFilesSerOn
        '
        Me.chkAllFilesSerOn.Checked = True
        Me.chkAllFilesSerOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllFilesSerOn.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllFilesSerOn.ForeColor = System.Drawing.Color.Indigo
        Me.chkAllFilesSerOn.Location = New System.Drawing.Point(65, 108)
        Me.chkAllFilesSerOn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkAllFilesSerOn.Name = "chkAllFilesSerOn"
        Me.chkAllFilesSerOn.Size = New System.Drawing.Size(135, 22)
        Me.chkAllFilesSerOn.TabIndex = 94
        Me.chkAllFilesSerOn.Text = "All Supported Files"
        Me.chkAllFilesSerOn.UseVisualStyleBackColor = True
        '
        'chkWordFiles
        '
        Me.chkWordFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWordFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkWordFiles.Location = New System.Drawing.Point(65, 133)
        Me.chkWordFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkWordFiles.Name = "chkWordFiles"
        Me.chkWordFiles.Size = New System.Drawing.Size(220, 22)
        Me.chkWordFiles.TabIndex = 93
        Me.chkWordFiles.Text = "Word Files (DOC/DOCX/DOCM/RTF)"
        Me.chkWordFiles.UseVisualStyleBackColor = True
        '
        'Panel75
        '
        Me.Panel75.BackColor = System.Drawing.Color.Lavender
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Location = New System.Drawing.Point(13, 102)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(546, 1)
        Me.Panel75.TabIndex = 90
        '
        'Panel80
        '
        Me.Panel80.BackColor = System.Drawing.Color.Lavender
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Location = New System.Drawing.Point(13, 233)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(543, 1)
        Me.Panel80.TabIndex = 89
        '
        'btnCancelSer
        '
        Me.btnCancelSer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelSer.ForeColor = System.Drawing.Color.Maroon
        Me.btnCancelSer.Location = New System.Drawing.Point(449, 269)
        Me.btnCancelSer.Name = "btnCancelSer"
        Me.btnCancelSer.Size = New System.Drawing.Size(107, 22)
        Me.btnCancelSer.TabIndex = 88
        Me.btnCancelSer.Text = "Cancel"
        Me.btnCancelSer.UseVisualStyleBackColor = True
        '
        'btnLoadFiles
        '
        Me.btnLoadFiles.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadFiles.ForeColor = System.Drawing.Color.Maroon
        Me.btnLoadFiles.Location = New System.Drawing.Point(343, 269)
        Me.btnLoadFiles.Name = "btnLoadFiles"
        Me.btnLoadFiles.Size = New System.Drawing.Size(100, 22)
        Me.btnLoadFiles.TabIndex = 87
        Me.btnLoadFiles.Text = "Load"
        Me.btnLoadFiles.UseVisualStyleBackColor = True
        '
        'Panel81
        '
        Me.Panel81.BackColor = System.Drawing.Color.Lavender
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Location = New System.Drawing.Point(10, 39)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(548, 1)
        Me.Panel81.TabIndex = 86
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Maroon
        Me.Label63.Location = New System.Drawing.Point(12, 9)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(203, 27)
        Me.Label63.TabIndex = 85
        Me.Label63.Text = "Search & Load Files"
        Me.Label63.UseMnemonic = False
        '
        'frmSearch_load
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 301)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnChangeFolder)
        Me.Controls.Add(Me.optNativeDirectory)
        Me.Controls.Add(Me.optAllDirectories)
        Me.Controls.Add(Me.Panel82)
        Me.Controls.Add(Me.lblSelectedDir)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.chkTextFiles)
        Me.Controls.Add(Me.chkPowerpointFiles)
        Me.Controls.Add(Me.chkExcelFiles)
        Me.Controls.Add(Me.chkPublisherFiles)
        Me.Controls.Add(Me.chkPDFFiles)
        Me.Controls.Add(Me.chkAllFilesSerOn)
        Me.Controls.Add(Me.chkWordFiles)
        Me.Controls.Add(Me.Panel75)
        Me.Controls.Add(Me.Panel80)
        Me.Controls.Add(Me.btnCancelSer)
        Me.Controls.Add(Me.btnLoadFiles)
        Me.Controls.Add(Me.Panel81)
        Me.Controls.Add(Me.Label63)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSearch_load"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search & Load Files"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLoadOnly As System.Windows.Forms.ComboBox
    Private WithEvents chkLoadOnly As System.Windows.Forms.CheckBox
    Friend WithEvents btnChangeFolder As System.Windows.Forms.Button
    Friend WithEvents optNativeDirectory As System.Windows.Forms.RadioButton
    Friend WithEvents optAllDirectories As System.Windows.Forms.RadioButton
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents lblSelectedDir As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Private WithEvents chkTextFiles As System.Windows.Forms.CheckBox
    Private WithEvents chkPowerpointFiles As System.Windows.Forms.CheckBox
    Private WithEvents chkExcelFiles As System.Windows.Forms.CheckBox
    Private WithEvents chkPublisherFiles As System.Windows.Forms.CheckBox
    Private WithEvents chkPDFFiles As System.Windows.Forms.CheckBox
    Private WithEvents chkAllFilesSerOn As System.Windows.Forms.CheckBox
    Private WithEvents chkWordFiles As System.Windows.Forms.CheckBox
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents btnCancelSer As System.Windows.Forms.Button
    Friend WithEvents btnLoadFiles As System.Windows.Forms.Button
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
