<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class filters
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(filters))
        Me.label1 = New System.Windows.Forms.Label()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rem_t_digitnumber = New System.Windows.Forms.TextBox()
        Me.rem_t_numbercontains = New System.Windows.Forms.TextBox()
        Me.rem_t_endwith = New System.Windows.Forms.TextBox()
        Me.rem_t_startwith = New System.Windows.Forms.TextBox()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.keep_t_digitnumber = New System.Windows.Forms.TextBox()
        Me.keep_t_numbercontains = New System.Windows.Forms.TextBox()
        Me.keep_t_endwith = New System.Windows.Forms.TextBox()
        Me.keep_t_startwith = New System.Windows.Forms.TextBox()
        Me.close_button = New System.Windows.Forms.Button()
        Me.filterpanel_button = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.Transparent
        Me.label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.Black
        Me.label1.Location = New System.Drawing.Point(9, 325)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(346, 16)
        Me.label1.TabIndex = 16
        Me.label1.Text = "* Multiple filters can be added saperated BY COMMA(,)."
        '
        'groupBox2
        '
        Me.groupBox2.BackColor = System.Drawing.Color.Transparent
        Me.groupBox2.Controls.Add(Me.Label5)
        Me.groupBox2.Controls.Add(Me.Label4)
        Me.groupBox2.Controls.Add(Me.Label3)
        Me.groupBox2.Controls.Add(Me.Label2)
        Me.groupBox2.Controls.Add(Me.rem_t_digitnumber)
        Me.groupBox2.Controls.Add(Me.rem_t_numbercontains)
        Me.groupBox2.Controls.Add(Me.rem_t_endwith)
        Me.groupBox2.Controls.Add(Me.rem_t_startwith)
        Me.groupBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox2.ForeColor = System.Drawing.Color.Black
        Me.groupBox2.Location = New System.Drawing.Point(25, 12)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(321, 153)
        Me.groupBox2.TabIndex = 14
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Remove Numbers"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Number Of Digits:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Number Contains:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(62, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Ends With:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(57, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Starts with:"
        '
        'rem_t_digitnumber
        '
        Me.rem_t_digitnumber.BackColor = System.Drawing.Color.White
        Me.rem_t_digitnumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rem_t_digitnumber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rem_t_digitnumber.Location = New System.Drawing.Point(134, 105)
        Me.rem_t_digitnumber.Name = "rem_t_digitnumber"
        Me.rem_t_digitnumber.Size = New System.Drawing.Size(179, 21)
        Me.rem_t_digitnumber.TabIndex = 17
        '
        'rem_t_numbercontains
        '
        Me.rem_t_numbercontains.BackColor = System.Drawing.Color.White
        Me.rem_t_numbercontains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rem_t_numbercontains.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rem_t_numbercontains.Location = New System.Drawing.Point(134, 78)
        Me.rem_t_numbercontains.Name = "rem_t_numbercontains"
        Me.rem_t_numbercontains.Size = New System.Drawing.Size(179, 21)
        Me.rem_t_numbercontains.TabIndex = 15
        '
        'rem_t_endwith
        '
        Me.rem_t_endwith.BackColor = System.Drawing.Color.White
        Me.rem_t_endwith.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rem_t_endwith.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rem_t_endwith.Location = New System.Drawing.Point(134, 51)
        Me.rem_t_endwith.Name = "rem_t_endwith"
        Me.rem_t_endwith.Size = New System.Drawing.Size(179, 21)
        Me.rem_t_endwith.TabIndex = 13
        '
        'rem_t_startwith
        '
        Me.rem_t_startwith.BackColor = System.Drawing.Color.White
        Me.rem_t_startwith.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rem_t_startwith.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rem_t_startwith.Location = New System.Drawing.Point(134, 24)
        Me.rem_t_startwith.Name = "rem_t_startwith"
        Me.rem_t_startwith.Size = New System.Drawing.Size(179, 21)
        Me.rem_t_startwith.TabIndex = 11
        '
        'groupBox1
        '
        Me.groupBox1.BackColor = System.Drawing.Color.Transparent
        Me.groupBox1.Controls.Add(Me.Label6)
        Me.groupBox1.Controls.Add(Me.Label7)
        Me.groupBox1.Controls.Add(Me.Label8)
        Me.groupBox1.Controls.Add(Me.Label9)
        Me.groupBox1.Controls.Add(Me.keep_t_digitnumber)
        Me.groupBox1.Controls.Add(Me.keep_t_numbercontains)
        Me.groupBox1.Controls.Add(Me.keep_t_endwith)
        Me.groupBox1.Controls.Add(Me.keep_t_startwith)
        Me.groupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupBox1.ForeColor = System.Drawing.Color.Black
        Me.groupBox1.Location = New System.Drawing.Point(25, 167)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(321, 153)
        Me.groupBox1.TabIndex = 13
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Keep Numbers"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Number Of Digits:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(19, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Number Contains:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(62, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Ends With:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(57, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Starts with:"
        '
        'keep_t_digitnumber
        '
        Me.keep_t_digitnumber.BackColor = System.Drawing.Color.White
        Me.keep_t_digitnumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.keep_t_digitnumber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keep_t_digitnumber.Location = New System.Drawing.Point(134, 106)
        Me.keep_t_digitnumber.Name = "keep_t_digitnumber"
        Me.keep_t_digitnumber.Size = New System.Drawing.Size(179, 21)
        Me.keep_t_digitnumber.TabIndex = 9
        '
        'keep_t_numbercontains
        '
        Me.keep_t_numbercontains.BackColor = System.Drawing.Color.White
        Me.keep_t_numbercontains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.keep_t_numbercontains.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keep_t_numbercontains.Location = New System.Drawing.Point(134, 79)
        Me.keep_t_numbercontains.Name = "keep_t_numbercontains"
        Me.keep_t_numbercontains.Size = New System.Drawing.Size(179, 21)
        Me.keep_t_numbercontains.TabIndex = 7
        '
        'keep_t_endwith
        '
        Me.keep_t_endwith.BackColor = System.Drawing.Color.White
        Me.keep_t_endwith.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.keep_t_endwith.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keep_t_endwith.Location = New System.Drawing.Point(134, 52)
        Me.keep_t_endwith.Name = "keep_t_endwith"
        Me.keep_t_endwith.Size = New System.Drawing.Size(179, 21)
        Me.keep_t_endwith.TabIndex = 5
        '
        'keep_t_startwith
        '
        Me.keep_t_startwith.BackColor = System.Drawing.Color.White
        Me.keep_t_startwith.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.keep_t_startwith.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keep_t_startwith.Location = New System.Drawing.Point(134, 24)
        Me.keep_t_startwith.Name = "keep_t_startwith"
        Me.keep_t_startwith.Size = New System.Drawing.Size(179, 21)
        Me.keep_t_startwith.TabIndex = 3
        '
        'close_button
        '
        Me.close_button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.close_button.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.close_button.Location = New System.Drawing.Point(298, 371)
        Me.close_button.Name = "close_button"
        Me.close_button.Size = New System.Drawing.Size(57, 25)
        Me.close_button.TabIndex = 17
        Me.close_button.Text = "Cancel"
        Me.close_button.UseVisualStyleBackColor = True
        '
        'filterpanel_button
        '
        Me.filterpanel_button.Location = New System.Drawing.Point(144, 371)
        Me.filterpanel_button.Name = "filterpanel_button"
        Me.filterpanel_button.Size = New System.Drawing.Size(57, 25)
        Me.filterpanel_button.TabIndex = 15
        Me.filterpanel_button.Text = "Apply"
        Me.filterpanel_button.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(206, 371)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 25)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Remove Filter"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'filters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(367, 408)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.close_button)
        Me.Controls.Add(Me.filterpanel_button)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "filters"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Filter Numbers "
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents rem_t_digitnumber As System.Windows.Forms.TextBox
    Private WithEvents rem_t_numbercontains As System.Windows.Forms.TextBox
    Private WithEvents rem_t_endwith As System.Windows.Forms.TextBox
    Private WithEvents rem_t_startwith As System.Windows.Forms.TextBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents keep_t_digitnumber As System.Windows.Forms.TextBox
    Private WithEvents keep_t_numbercontains As System.Windows.Forms.TextBox
    Private WithEvents keep_t_endwith As System.Windows.Forms.TextBox
    Private WithEvents keep_t_startwith As System.Windows.Forms.TextBox
    Private WithEvents close_button As System.Windows.Forms.Button
    Private WithEvents filterpanel_button As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Button1 As System.Windows.Forms.Button
End Class
