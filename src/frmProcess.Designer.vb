<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProcess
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
        Me.lblProgressPer = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.pbFiles = New System.Windows.Forms.ProgressBar()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.lblStatusPro = New System.Windows.Forms.Label()
        Me.panelSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelSave
        '
        Me.panelSave.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelSave.Controls.Add(Me.lblProgressPer)
        Me.panelSave.Controls.Add(Me.Panel10)
        Me.panelSave.Controls.Add(Me.pbFiles)
        Me.panelSave.Controls.Add(Me.btnStop)
        Me.panelSave.Controls.Add(Me.Panel15)
        Me.panelSave.Controls.Add(Me.Panel16)
        Me.panelSave.Controls.Add(Me.Panel17)
        Me.panelSave.Controls.Add(Me.lblStatusPro)
        Me.panelSave.Controls.Add(Me.Panel14)
        Me.panelSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelSave.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelSave.Location = New System.Drawing.Point(0, 0)
        Me.panelSave.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.panelSave.Name = "panelSave"
        Me.panelSave.Size = New System.Drawing.Size(522, 86)
        Me.panelSave.TabIndex = 114
        '
        'lblProgressPer
        '
        Me.lblProgressPer.AutoSize = True
        Me.lblProgressPer.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressPer.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblProgressPer.Location = New System.Drawing.Point(297, 7)
        Me.lblProgressPer.Name = "lblProgressPer"
        Me.lblProgressPer.Size = New System.Drawing.Size(44, 27)
        Me.lblProgressPer.TabIndex = 84
        Me.lblProgressPer.Text = "0 %"
        Me.lblProgressPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblProgressPer.UseMnemonic = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.DarkGray
        Me.Panel10.Location = New System.Drawing.Point(363, 19)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1, 51)
        Me.Panel10.TabIndex = 83
        '
        'pbFiles
        '
        Me.pbFiles.Location = New System.Drawing.Point(13, 49)
        Me.pbFiles.Name = "pbFiles"
        Me.pbFiles.Size = New System.Drawing.Size(329, 16)
        Me.pbFiles.TabIndex = 82
        '
        'btnStop
        '
        Me.btnStop.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.DarkRed
        Me.btnStop.Location = New System.Drawing.Point(387, 26)
        Me.btnStop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(119, 31)
        Me.btnStop.TabIndex = 73
        Me.btnStop.Text = "Stop Process"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(522, 1)
        Me.Panel14.TabIndex = 71
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel15.Location = New System.Drawing.Point(1, 85)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(520, 1)
        Me.Panel15.TabIndex = 70
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel16.Location = New System.Drawing.Point(521, 1)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1, 85)
        Me.Panel16.TabIndex = 66
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel17.Location = New System.Drawing.Point(0, 1)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1, 85)
        Me.Panel17.TabIndex = 65
        '
        'lblStatusPro
        '
        Me.lblStatusPro.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusPro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusPro.ForeColor = System.Drawing.Color.DimGray
        Me.lblStatusPro.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblStatusPro.Location = New System.Drawing.Point(14, 8)
        Me.lblStatusPro.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatusPro.Name = "lblStatusPro"
        Me.lblStatusPro.Size = New System.Drawing.Size(329, 36)
        Me.lblStatusPro.TabIndex = 72
        Me.lblStatusPro.Text = "Processing Files..."
        '
        'frmProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(522, 86)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelSave)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProcess"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Please Wait..."
        Me.panelSave.ResumeLayout(False)
        Me.panelSave.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelSave As System.Windows.Forms.Panel
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents lblStatusPro As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents pbFiles As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents lblProgressPer As System.Windows.Forms.Label
End Class
