Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.statusText = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.AboutItToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblMinimize = New System.Windows.Forms.Label()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblFiles = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotalEmails = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblDuplicateEmails = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblUniqueEmails = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblFilteredEmails = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotalNumbers = New System.Windows.Forms.ToolStripStatusLabel()
        Me.panelExit = New System.Windows.Forms.Panel()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExitCancel = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.My_BgWorker = New System.ComponentModel.BackgroundWorker()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddFolders = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEmpty = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStartCounting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuReportOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveDuplicates = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPreviewReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOnlineHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeactivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBuyIt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAboutIt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tlsAddFiles = New System.Windows.Forms.ToolStripButton()
        Me.tlsAddFolders = New System.Windows.Forms.ToolStripButton()
        Me.tlsSaveEmails = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsClearFiles = New System.Windows.Forms.ToolStripButton()
        Me.tlsClearEmails = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsFilterEmails = New System.Windows.Forms.ToolStripButton()
        Me.tlsBuy = New System.Windows.Forms.ToolStripButton()
        Me.tlsActivate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsExtract = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.setting_button = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkAuto = New System.Windows.Forms.CheckBox()
        Me.chkShowSer = New System.Windows.Forms.CheckBox()
        Me.chkRemDups = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkOtherSlides = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.chkComment = New System.Windows.Forms.CheckBox()
        Me.chkFootNote = New System.Windows.Forms.CheckBox()
        Me.chkEndNote = New System.Windows.Forms.CheckBox()
        Me.chkTextFrame = New System.Windows.Forms.CheckBox()
        Me.chkHeader = New System.Windows.Forms.CheckBox()
        Me.chkFooter = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lstFiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtTemp = New System.Windows.Forms.RichTextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnAddFiles = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAddFolder = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbDeleteURLs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClearFiles = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.btnStart = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.filter_button = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClearEmails = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Save_button = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lstEmailList = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lstPhoneList = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtEmails = New System.Windows.Forms.RichTextBox()
        Me.panelSearchDir = New System.Windows.Forms.Panel()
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
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.btnCancelSer = New System.Windows.Forms.Button()
        Me.btnLoadFiles = New System.Windows.Forms.Button()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.clmFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmWords = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmLine = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmPages = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmChars = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmAmount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmCharsSp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dlgColour = New System.Windows.Forms.ColorDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.StatusStrip1.SuspendLayout()
        Me.panelExit.SuspendLayout()
        Me.tblMain.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.panelSearchDir.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "1295848087_page_white_word.png")
        Me.ImageList1.Images.SetKeyName(1, "1295848121_page_excel.png")
        Me.ImageList1.Images.SetKeyName(2, "1295848139_page_white_powerpoint.png")
        Me.ImageList1.Images.SetKeyName(3, "1295848151_page_white_text.png")
        Me.ImageList1.Images.SetKeyName(4, "1295849139_file-pdf.png")
        Me.ImageList1.Images.SetKeyName(5, "gtk-edit.png")
        Me.ImageList1.Images.SetKeyName(6, "icon_tutorial_publisher.gif")
        '
        'statusText
        '
        Me.statusText.AutoSize = False
        Me.statusText.Name = "statusText"
        Me.statusText.Size = New System.Drawing.Size(467, 17)
        Me.statusText.Text = " Status : Idle"
        Me.statusText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'prgBar
        '
        Me.prgBar.AutoSize = False
        Me.prgBar.Name = "prgBar"
        Me.prgBar.Size = New System.Drawing.Size(150, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel1.Text = "LanmeMex"
        '
        'AboutItToolStripMenuItem
        '
        Me.AboutItToolStripMenuItem.Name = "AboutItToolStripMenuItem"
        Me.AboutItToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutItToolStripMenuItem.Text = "About It"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'lblMinimize
        '
        Me.lblMinimize.BackColor = System.Drawing.Color.Transparent
        Me.lblMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMinimize.Location = New System.Drawing.Point(1327, 13)
        Me.lblMinimize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMinimize.Name = "lblMinimize"
        Me.lblMinimize.Size = New System.Drawing.Size(37, 24)
        Me.lblMinimize.TabIndex = 19
        '
        'lblClose
        '
        Me.lblClose.BackColor = System.Drawing.Color.Transparent
        Me.lblClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblClose.Location = New System.Drawing.Point(1368, 13)
        Me.lblClose.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(37, 24)
        Me.lblClose.TabIndex = 18
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Multiselect = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.lblFiles, Me.ToolStripStatusLabel3, Me.lblTotalEmails, Me.ToolStripStatusLabel4, Me.lblDuplicateEmails, Me.ToolStripStatusLabel5, Me.lblUniqueEmails, Me.ToolStripStatusLabel6, Me.lblFilteredEmails, Me.ToolStripStatusLabel7, Me.lblTotalNumbers})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 642)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(920, 20)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 77
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(35, 15)
        Me.ToolStripStatusLabel2.Text = "Files : "
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFiles
        '
        Me.lblFiles.AutoSize = False
        Me.lblFiles.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblFiles.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFiles.Name = "lblFiles"
        Me.lblFiles.Size = New System.Drawing.Size(75, 15)
        Me.lblFiles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(70, 15)
        Me.ToolStripStatusLabel3.Text = "Total Emails : "
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalEmails
        '
        Me.lblTotalEmails.AutoSize = False
        Me.lblTotalEmails.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblTotalEmails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalEmails.Name = "lblTotalEmails"
        Me.lblTotalEmails.Size = New System.Drawing.Size(75, 15)
        Me.lblTotalEmails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.AutoSize = False
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(90, 15)
        Me.ToolStripStatusLabel4.Text = "Duplicate Emails : "
        Me.ToolStripStatusLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDuplicateEmails
        '
        Me.lblDuplicateEmails.AutoSize = False
        Me.lblDuplicateEmails.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblDuplicateEmails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuplicateEmails.Name = "lblDuplicateEmails"
        Me.lblDuplicateEmails.Size = New System.Drawing.Size(75, 15)
        Me.lblDuplicateEmails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.AutoSize = False
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(80, 15)
        Me.ToolStripStatusLabel5.Text = "Unique Emails : "
        Me.ToolStripStatusLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUniqueEmails
        '
        Me.lblUniqueEmails.AutoSize = False
        Me.lblUniqueEmails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUniqueEmails.Name = "lblUniqueEmails"
        Me.lblUniqueEmails.Size = New System.Drawing.Size(75, 15)
        Me.lblUniqueEmails.Text = " "
        Me.lblUniqueEmails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.AutoSize = False
        Me.ToolStripStatusLabel6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(80, 15)
        Me.ToolStripStatusLabel6.Text = "Filtered Emails : "
        Me.ToolStripStatusLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFilteredEmails
        '
        Me.lblFilteredEmails.AutoSize = False
        Me.lblFilteredEmails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilteredEmails.Name = "lblFilteredEmails"
        Me.lblFilteredEmails.Size = New System.Drawing.Size(75, 15)
        Me.lblFilteredEmails.Text = " 0"
        Me.lblFilteredEmails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(92, 15)
        Me.ToolStripStatusLabel7.Text = "Phone Numbers : "
        Me.ToolStripStatusLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalNumbers
        '
        Me.lblTotalNumbers.AutoSize = False
        Me.lblTotalNumbers.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblTotalNumbers.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNumbers.Name = "lblTotalNumbers"
        Me.lblTotalNumbers.Size = New System.Drawing.Size(50, 15)
        Me.lblTotalNumbers.Text = "0"
        Me.lblTotalNumbers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelExit
        '
        Me.panelExit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelExit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelExit.Controls.Add(Me.Panel85)
        Me.panelExit.Controls.Add(Me.Panel84)
        Me.panelExit.Controls.Add(Me.Panel83)
        Me.panelExit.Controls.Add(Me.Panel74)
        Me.panelExit.Controls.Add(Me.Label46)
        Me.panelExit.Controls.Add(Me.Panel1)
        Me.panelExit.Controls.Add(Me.btnExitCancel)
        Me.panelExit.Controls.Add(Me.Button12)
        Me.panelExit.Controls.Add(Me.Panel55)
        Me.panelExit.Controls.Add(Me.Label47)
        Me.panelExit.Location = New System.Drawing.Point(184, 284)
        Me.panelExit.Name = "panelExit"
        Me.panelExit.Size = New System.Drawing.Size(281, 135)
        Me.panelExit.TabIndex = 108
        Me.panelExit.Visible = False
        '
        'Panel85
        '
        Me.Panel85.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel85.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel85.Location = New System.Drawing.Point(3, 0)
        Me.Panel85.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(273, 2)
        Me.Panel85.TabIndex = 72
        '
        'Panel84
        '
        Me.Panel84.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel84.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel84.Location = New System.Drawing.Point(3, 131)
        Me.Panel84.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(273, 2)
        Me.Panel84.TabIndex = 71
        '
        'Panel83
        '
        Me.Panel83.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel83.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel83.Location = New System.Drawing.Point(0, 0)
        Me.Panel83.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(3, 133)
        Me.Panel83.TabIndex = 68
        '
        'Panel74
        '
        Me.Panel74.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel74.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel74.Location = New System.Drawing.Point(276, 0)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(3, 133)
        Me.Panel74.TabIndex = 67
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Indigo
        Me.Label46.Location = New System.Drawing.Point(49, 52)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(153, 20)
        Me.Label46.TabIndex = 32
        Me.Label46.Text = "Do you want to Exit ?"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Lavender
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(14, 85)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(252, 1)
        Me.Panel1.TabIndex = 31
        '
        'btnExitCancel
        '
        Me.btnExitCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitCancel.ForeColor = System.Drawing.Color.Maroon
        Me.btnExitCancel.Location = New System.Drawing.Point(145, 95)
        Me.btnExitCancel.Name = "btnExitCancel"
        Me.btnExitCancel.Size = New System.Drawing.Size(50, 22)
        Me.btnExitCancel.TabIndex = 30
        Me.btnExitCancel.Text = "No"
        Me.btnExitCancel.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Maroon
        Me.Button12.Location = New System.Drawing.Point(82, 95)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(61, 22)
        Me.Button12.TabIndex = 29
        Me.Button12.Text = "Yes"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.Color.Lavender
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Location = New System.Drawing.Point(14, 36)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(254, 1)
        Me.Panel55.TabIndex = 5
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Maroon
        Me.Label47.Image = My.Resources.Resources.application_exit
        Me.Label47.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label47.Location = New System.Drawing.Point(14, 6)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(194, 27)
        Me.Label47.TabIndex = 4
        Me.Label47.Text = "     Exit Application"
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.Maroon
        Me.Panel56.Location = New System.Drawing.Point(13, 79)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(270, 1)
        Me.Panel56.TabIndex = 18
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(12, 25)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(147, 14)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Files :"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.Maroon
        Me.Panel57.Location = New System.Drawing.Point(13, 41)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(270, 1)
        Me.Panel57.TabIndex = 11
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(160, 101)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(125, 14)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "0"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label49.UseMnemonic = False
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(160, 82)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(117, 14)
        Me.Label50.TabIndex = 17
        Me.Label50.Text = "0"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(160, 63)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(117, 14)
        Me.Label51.TabIndex = 1
        Me.Label51.Text = "0"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(160, 120)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(117, 15)
        Me.Label52.TabIndex = 5
        Me.Label52.Text = "0"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(7, 82)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(152, 14)
        Me.Label53.TabIndex = 16
        Me.Label53.Text = "Chars & Spaces :"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label53.UseMnemonic = False
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(160, 44)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(117, 14)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "0"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(12, 44)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(147, 14)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Words :"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(160, 140)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(117, 14)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "0"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.Maroon
        Me.Panel58.Location = New System.Drawing.Point(13, 137)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(270, 1)
        Me.Panel58.TabIndex = 15
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(160, 25)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(117, 14)
        Me.Label57.TabIndex = 3
        Me.Label57.Text = "0"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(12, 63)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(147, 14)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "Characters :"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(12, 140)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(147, 14)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "Amount :"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.Maroon
        Me.Panel59.Location = New System.Drawing.Point(13, 117)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(270, 1)
        Me.Panel59.TabIndex = 14
        '
        'Panel60
        '
        Me.Panel60.BackColor = System.Drawing.Color.Maroon
        Me.Panel60.Location = New System.Drawing.Point(13, 60)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(270, 1)
        Me.Panel60.TabIndex = 12
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(4, 101)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(155, 14)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "Lines :"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label60.UseMnemonic = False
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(12, 120)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(147, 15)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Pages :"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.Color.Maroon
        Me.Panel61.Location = New System.Drawing.Point(13, 98)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(270, 1)
        Me.Panel61.TabIndex = 13
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 1
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblMain.Controls.Add(Me.StatusStrip1, 0, 3)
        Me.tblMain.Controls.Add(Me.mnuMain, 0, 0)
        Me.tblMain.Controls.Add(Me.ToolStrip2, 0, 1)
        Me.tblMain.Controls.Add(Me.SplitContainer1, 0, 2)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 4
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblMain.Size = New System.Drawing.Size(920, 662)
        Me.tblMain.TabIndex = 109
        '
        'mnuMain
        '
        Me.mnuMain.BackColor = System.Drawing.Color.Transparent
        Me.mnuMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mnuMain.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem1, Me.HelpToolStripMenuItem1})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuMain.Size = New System.Drawing.Size(920, 24)
        Me.mnuMain.TabIndex = 108
        Me.mnuMain.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddFiles, Me.mnuAddFolders, Me.ToolStripSeparator8, Me.mnuRemove, Me.mnuEmpty, Me.ToolStripSeparator9, Me.mnuSaveReport, Me.mnuExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'mnuAddFiles
        '
        Me.mnuAddFiles.Image = My.Resources.Resources.pn_add_source_copy
        Me.mnuAddFiles.Name = "mnuAddFiles"
        Me.mnuAddFiles.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuAddFiles.Size = New System.Drawing.Size(263, 22)
        Me.mnuAddFiles.Text = "Add F&iles"
        '
        'mnuAddFolders
        '
        Me.mnuAddFolders.Image = My.Resources.Resources.folder_open_document_text
        Me.mnuAddFolders.Name = "mnuAddFolders"
        Me.mnuAddFolders.ShortcutKeyDisplayString = ""
        Me.mnuAddFolders.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuAddFolders.Size = New System.Drawing.Size(263, 22)
        Me.mnuAddFolders.Text = "Add F&olders"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(260, 6)
        '
        'mnuRemove
        '
        Me.mnuRemove.Image = My.Resources.Resources._1290358183_media_playlist_clear
        Me.mnuRemove.Name = "mnuRemove"
        Me.mnuRemove.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete) _
            Or System.Windows.Forms.Keys.Back), System.Windows.Forms.Keys)
        Me.mnuRemove.Size = New System.Drawing.Size(263, 22)
        Me.mnuRemove.Text = "Remove Selected  Files"
        '
        'mnuEmpty
        '
        Me.mnuEmpty.Image = My.Resources.Resources._1290359143_trashcan_empty
        Me.mnuEmpty.Name = "mnuEmpty"
        Me.mnuEmpty.Size = New System.Drawing.Size(263, 22)
        Me.mnuEmpty.Text = "Remove All Files"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(260, 6)
        '
        'mnuSaveReport
        '
        Me.mnuSaveReport.Image = My.Resources.Resources._1290413630_Save
        Me.mnuSaveReport.Name = "mnuSaveReport"
        Me.mnuSaveReport.Size = New System.Drawing.Size(263, 22)
        Me.mnuSaveReport.Text = "Save Extracted List"
        '
        'mnuExit
        '
        Me.mnuExit.Image = My.Resources.Resources.fileclose
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuExit.Size = New System.Drawing.Size(263, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'ToolsToolStripMenuItem1
        '
        Me.ToolsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStartCounting, Me.ToolStripSeparator12, Me.mnuReportOption, Me.mnuSaveOption, Me.mnuRemoveDuplicates, Me.ToolStripSeparator11, Me.mnuPreviewReport})
        Me.ToolsToolStripMenuItem1.Name = "ToolsToolStripMenuItem1"
        Me.ToolsToolStripMenuItem1.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem1.Text = "&Tools"
        '
        'mnuStartCounting
        '
        Me.mnuStartCounting.Image = My.Resources.Resources._014_view
        Me.mnuStartCounting.Name = "mnuStartCounting"
        Me.mnuStartCounting.Size = New System.Drawing.Size(201, 22)
        Me.mnuStartCounting.Text = "Start Extracting"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(198, 6)
        '
        'mnuReportOption
        '
        Me.mnuReportOption.Image = My.Resources.Resources.filter_16x16
        Me.mnuReportOption.Name = "mnuReportOption"
        Me.mnuReportOption.Size = New System.Drawing.Size(201, 22)
        Me.mnuReportOption.Text = "Filter Extracted List"
        '
        'mnuSaveOption
        '
        Me.mnuSaveOption.Image = My.Resources.Resources.ed_delete
        Me.mnuSaveOption.Name = "mnuSaveOption"
        Me.mnuSaveOption.Size = New System.Drawing.Size(201, 22)
        Me.mnuSaveOption.Text = "Clear Extracted List"
        '
        'mnuRemoveDuplicates
        '
        Me.mnuRemoveDuplicates.Name = "mnuRemoveDuplicates"
        Me.mnuRemoveDuplicates.Size = New System.Drawing.Size(201, 22)
        Me.mnuRemoveDuplicates.Text = "Remove Duplicate List"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(198, 6)
        '
        'mnuPreviewReport
        '
        Me.mnuPreviewReport.Image = My.Resources.Resources._1290413630_Save
        Me.mnuPreviewReport.Name = "mnuPreviewReport"
        Me.mnuPreviewReport.Size = New System.Drawing.Size(201, 22)
        Me.mnuPreviewReport.Text = "Save Extracted List"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOnlineHelp, Me.mnuRegister, Me.mnuDeactivate, Me.mnuBuyIt, Me.ToolStripSeparator13, Me.mnuAboutIt})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "&Help"
        '
        'mnuOnlineHelp
        '
        Me.mnuOnlineHelp.Image = My.Resources.Resources.help16
        Me.mnuOnlineHelp.Name = "mnuOnlineHelp"
        Me.mnuOnlineHelp.Size = New System.Drawing.Size(139, 22)
        Me.mnuOnlineHelp.Text = "Online Help"
        '
        'mnuRegister
        '
        Me.mnuRegister.Image = My.Resources.Resources.comment_edit
        Me.mnuRegister.Name = "mnuRegister"
        Me.mnuRegister.Size = New System.Drawing.Size(139, 22)
        Me.mnuRegister.Text = "Activate"
        '
        'mnuDeactivate
        '
        Me.mnuDeactivate.Name = "mnuDeactivate"
        Me.mnuDeactivate.Size = New System.Drawing.Size(139, 22)
        Me.mnuDeactivate.Text = "Deactivate"
        Me.mnuDeactivate.Visible = False
        '
        'mnuBuyIt
        '
        Me.mnuBuyIt.Image = My.Resources.Resources.money_dollar
        Me.mnuBuyIt.Name = "mnuBuyIt"
        Me.mnuBuyIt.Size = New System.Drawing.Size(139, 22)
        Me.mnuBuyIt.Text = "Buy"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(136, 6)
        '
        'mnuAboutIt
        '
        Me.mnuAboutIt.Image = My.Resources.Resources._1353146075_10
        Me.mnuAboutIt.Name = "mnuAboutIt"
        Me.mnuAboutIt.Size = New System.Drawing.Size(139, 22)
        Me.mnuAboutIt.Text = "About It"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsAddFiles, Me.tlsAddFolders, Me.tlsSaveEmails, Me.ToolStripSeparator3, Me.tlsClearFiles, Me.tlsClearEmails, Me.ToolStripSeparator4, Me.tlsFilterEmails, Me.tlsBuy, Me.tlsActivate, Me.ToolStripSeparator5, Me.tlsExtract, Me.ToolStripSeparator15, Me.setting_button})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(920, 27)
        Me.ToolStrip2.TabIndex = 113
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tlsAddFiles
        '
        Me.tlsAddFiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsAddFiles.Image = My.Resources.Resources.pn_add_source_copy
        Me.tlsAddFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsAddFiles.Name = "tlsAddFiles"
        Me.tlsAddFiles.Size = New System.Drawing.Size(23, 24)
        Me.tlsAddFiles.Text = "&New"
        Me.tlsAddFiles.ToolTipText = "Add Files"
        '
        'tlsAddFolders
        '
        Me.tlsAddFolders.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsAddFolders.Image = My.Resources.Resources.folder_open_document_text
        Me.tlsAddFolders.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsAddFolders.Name = "tlsAddFolders"
        Me.tlsAddFolders.Size = New System.Drawing.Size(23, 24)
        Me.tlsAddFolders.Text = "&Open"
        Me.tlsAddFolders.ToolTipText = "Add Folder"
        '
        'tlsSaveEmails
        '
        Me.tlsSaveEmails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsSaveEmails.Image = My.Resources.Resources.page_save_16
        Me.tlsSaveEmails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsSaveEmails.Name = "tlsSaveEmails"
        Me.tlsSaveEmails.Size = New System.Drawing.Size(23, 24)
        Me.tlsSaveEmails.Text = "&Save"
        Me.tlsSaveEmails.ToolTipText = "Save Extracted List"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'tlsClearFiles
        '
        Me.tlsClearFiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsClearFiles.Image = My.Resources.Resources._1269255375_media_playlist_clear
        Me.tlsClearFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsClearFiles.Name = "tlsClearFiles"
        Me.tlsClearFiles.Size = New System.Drawing.Size(23, 24)
        Me.tlsClearFiles.Text = "C&ut"
        Me.tlsClearFiles.ToolTipText = "Clear File List"
        '
        'tlsClearEmails
        '
        Me.tlsClearEmails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsClearEmails.Image = My.Resources.Resources.ed_delete
        Me.tlsClearEmails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsClearEmails.Name = "tlsClearEmails"
        Me.tlsClearEmails.Size = New System.Drawing.Size(23, 24)
        Me.tlsClearEmails.Text = "&Copy"
        Me.tlsClearEmails.ToolTipText = "Clear Email List"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'tlsFilterEmails
        '
        Me.tlsFilterEmails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsFilterEmails.Image = My.Resources.Resources.filter_16x16
        Me.tlsFilterEmails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsFilterEmails.Name = "tlsFilterEmails"
        Me.tlsFilterEmails.Size = New System.Drawing.Size(23, 24)
        Me.tlsFilterEmails.Text = "He&lp"
        Me.tlsFilterEmails.ToolTipText = "Filter"
        '
        'tlsBuy
        '
        Me.tlsBuy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsBuy.Image = My.Resources.Resources.icon_dollar
        Me.tlsBuy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsBuy.Name = "tlsBuy"
        Me.tlsBuy.Size = New System.Drawing.Size(23, 24)
        Me.tlsBuy.Text = "He&lp"
        Me.tlsBuy.ToolTipText = "Buy It"
        '
        'tlsActivate
        '
        Me.tlsActivate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsActivate.Image = My.Resources.Resources._1299752022_key
        Me.tlsActivate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsActivate.Name = "tlsActivate"
        Me.tlsActivate.Size = New System.Drawing.Size(23, 24)
        Me.tlsActivate.Text = "He&lp"
        Me.tlsActivate.ToolTipText = "Activate It"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'tlsExtract
        '
        Me.tlsExtract.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsExtract.Image = My.Resources.Resources._014_view
        Me.tlsExtract.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsExtract.Name = "tlsExtract"
        Me.tlsExtract.Size = New System.Drawing.Size(23, 24)
        Me.tlsExtract.Text = "&Paste"
        Me.tlsExtract.ToolTipText = "Start Extracting"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 27)
        '
        'setting_button
        '
        Me.setting_button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.setting_button.Image = My.Resources.Resources.help16
        Me.setting_button.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.setting_button.Name = "setting_button"
        Me.setting_button.Size = New System.Drawing.Size(23, 24)
        Me.setting_button.Text = "ToolStripButton4"
        Me.setting_button.ToolTipText = "Help"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 54)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel4)
        Me.SplitContainer1.Size = New System.Drawing.Size(914, 585)
        Me.SplitContainer1.SplitterDistance = 282
        Me.SplitContainer1.TabIndex = 109
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(914, 282)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Firebrick
        Me.Label2.Image = My.Resources.Resources.copy_doc
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(5, 1)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(904, 30)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "        File List - Add Files to Extract  [doc/docx/xls/xlsx/ppt/pptx/txt/pdf etc.]"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 72.09039!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.90961!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel6, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip3, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 35)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(906, 243)
        Me.TableLayoutPanel2.TabIndex = 111
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(655, 4)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 214.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(247, 199)
        Me.TableLayoutPanel6.TabIndex = 110
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(6, 30)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(235, 162)
        Me.TabControl1.TabIndex = 76
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(227, 136)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.chkAuto, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.chkShowSer, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.chkRemDups, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(221, 130)
        Me.TableLayoutPanel7.TabIndex = 18
        '
        'chkAuto
        '
        Me.chkAuto.AutoSize = True
        Me.chkAuto.Checked = True
        Me.chkAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAuto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAuto.ForeColor = System.Drawing.Color.Maroon
        Me.chkAuto.Location = New System.Drawing.Point(10, 46)
        Me.chkAuto.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Size = New System.Drawing.Size(208, 37)
        Me.chkAuto.TabIndex = 16
        Me.chkAuto.Text = "Auto Extract"
        Me.chkAuto.UseVisualStyleBackColor = True
        '
        'chkShowSer
        '
        Me.chkShowSer.Checked = True
        Me.chkShowSer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowSer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkShowSer.ForeColor = System.Drawing.Color.Maroon
        Me.chkShowSer.Location = New System.Drawing.Point(10, 89)
        Me.chkShowSer.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkShowSer.Name = "chkShowSer"
        Me.chkShowSer.Size = New System.Drawing.Size(208, 38)
        Me.chkShowSer.TabIndex = 15
        Me.chkShowSer.Text = "Show Load Files Options"
        Me.chkShowSer.UseMnemonic = False
        Me.chkShowSer.UseVisualStyleBackColor = True
        '
        'chkRemDups
        '
        Me.chkRemDups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRemDups.ForeColor = System.Drawing.Color.Maroon
        Me.chkRemDups.Location = New System.Drawing.Point(10, 3)
        Me.chkRemDups.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.chkRemDups.Name = "chkRemDups"
        Me.chkRemDups.Size = New System.Drawing.Size(208, 37)
        Me.chkRemDups.TabIndex = 15
        Me.chkRemDups.Text = "Auto Remove Duplicates"
        Me.chkRemDups.UseMnemonic = False
        Me.chkRemDups.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(227, 136)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "DOC/XLS/PPT Option"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.chkOtherSlides, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.CheckBox6, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.chkComment, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.chkFootNote, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.chkEndNote, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.chkTextFrame, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.chkHeader, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.chkFooter, 0, 3)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(221, 130)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'chkOtherSlides
        '
        Me.chkOtherSlides.AutoSize = True
        Me.chkOtherSlides.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkOtherSlides.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOtherSlides.ForeColor = System.Drawing.Color.Maroon
        Me.chkOtherSlides.Location = New System.Drawing.Point(114, 99)
        Me.chkOtherSlides.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkOtherSlides.Name = "chkOtherSlides"
        Me.chkOtherSlides.Size = New System.Drawing.Size(103, 28)
        Me.chkOtherSlides.TabIndex = 9
        Me.chkOtherSlides.Text = "Master Slides"
        Me.chkOtherSlides.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox6.Enabled = False
        Me.CheckBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox6.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(102, 26)
        Me.CheckBox6.TabIndex = 8
        Me.CheckBox6.Text = "Plain Text"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'chkComment
        '
        Me.chkComment.AutoSize = True
        Me.chkComment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkComment.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComment.ForeColor = System.Drawing.Color.Maroon
        Me.chkComment.Location = New System.Drawing.Point(114, 67)
        Me.chkComment.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkComment.Name = "chkComment"
        Me.chkComment.Size = New System.Drawing.Size(103, 26)
        Me.chkComment.TabIndex = 8
        Me.chkComment.Text = "Comments"
        Me.chkComment.UseVisualStyleBackColor = True
        '
        'chkFootNote
        '
        Me.chkFootNote.AutoSize = True
        Me.chkFootNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkFootNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFootNote.ForeColor = System.Drawing.Color.Maroon
        Me.chkFootNote.Location = New System.Drawing.Point(114, 35)
        Me.chkFootNote.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkFootNote.Name = "chkFootNote"
        Me.chkFootNote.Size = New System.Drawing.Size(103, 26)
        Me.chkFootNote.TabIndex = 8
        Me.chkFootNote.Text = "FootNotes"
        Me.chkFootNote.UseVisualStyleBackColor = True
        '
        'chkEndNote
        '
        Me.chkEndNote.AutoSize = True
        Me.chkEndNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkEndNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEndNote.ForeColor = System.Drawing.Color.Maroon
        Me.chkEndNote.Location = New System.Drawing.Point(114, 3)
        Me.chkEndNote.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkEndNote.Name = "chkEndNote"
        Me.chkEndNote.Size = New System.Drawing.Size(103, 26)
        Me.chkEndNote.TabIndex = 8
        Me.chkEndNote.Text = "EndNotes"
        Me.chkEndNote.UseVisualStyleBackColor = True
        '
        'chkTextFrame
        '
        Me.chkTextFrame.AutoSize = True
        Me.chkTextFrame.Checked = True
        Me.chkTextFrame.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTextFrame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTextFrame.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTextFrame.ForeColor = System.Drawing.Color.Maroon
        Me.chkTextFrame.Location = New System.Drawing.Point(4, 35)
        Me.chkTextFrame.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkTextFrame.Name = "chkTextFrame"
        Me.chkTextFrame.Size = New System.Drawing.Size(102, 26)
        Me.chkTextFrame.TabIndex = 8
        Me.chkTextFrame.Text = "Text Frame"
        Me.chkTextFrame.UseVisualStyleBackColor = True
        '
        'chkHeader
        '
        Me.chkHeader.AutoSize = True
        Me.chkHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHeader.ForeColor = System.Drawing.Color.Maroon
        Me.chkHeader.Location = New System.Drawing.Point(4, 67)
        Me.chkHeader.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkHeader.Name = "chkHeader"
        Me.chkHeader.Size = New System.Drawing.Size(102, 26)
        Me.chkHeader.TabIndex = 8
        Me.chkHeader.Text = "Header"
        Me.chkHeader.UseVisualStyleBackColor = True
        '
        'chkFooter
        '
        Me.chkFooter.AutoSize = True
        Me.chkFooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkFooter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFooter.ForeColor = System.Drawing.Color.Maroon
        Me.chkFooter.Location = New System.Drawing.Point(4, 99)
        Me.chkFooter.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkFooter.Name = "chkFooter"
        Me.chkFooter.Size = New System.Drawing.Size(102, 28)
        Me.chkFooter.TabIndex = 8
        Me.chkFooter.Text = "Footer"
        Me.chkFooter.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Firebrick
        Me.Label6.Image = My.Resources.Resources._1266059672_package_settings1
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(5, 1)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(237, 23)
        Me.Label6.TabIndex = 113
        Me.Label6.Text = "        Select Options"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lstFiles)
        Me.Panel4.Controls.Add(Me.txtTemp)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(650, 205)
        Me.Panel4.TabIndex = 0
        '
        'lstFiles
        '
        Me.lstFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader32})
        Me.lstFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFiles.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFiles.FullRowSelect = True
        Me.lstFiles.GridLines = True
        Me.lstFiles.Location = New System.Drawing.Point(0, 0)
        Me.lstFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(650, 205)
        Me.lstFiles.SmallImageList = Me.ImageList1
        Me.lstFiles.TabIndex = 114
        Me.lstFiles.UseCompatibleStateImageBehavior = False
        Me.lstFiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File Name"
        Me.ColumnHeader1.Width = 245
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "File Path"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Emails Found"
        Me.ColumnHeader3.Width = 125
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.DisplayIndex = 4
        Me.ColumnHeader5.Text = "Status"
        Me.ColumnHeader5.Width = 150
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.DisplayIndex = 3
        Me.ColumnHeader32.Text = "Phone Found"
        Me.ColumnHeader32.Width = 100
        '
        'txtTemp
        '
        Me.txtTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTemp.Location = New System.Drawing.Point(0, 0)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(650, 205)
        Me.txtTemp.TabIndex = 75
        Me.txtTemp.Text = ""
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddFiles, Me.ToolStripSeparator1, Me.btnAddFolder, Me.ToolStripSeparator2, Me.tlbDeleteURLs, Me.ToolStripSeparator6, Me.btnClearFiles})
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 207)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(650, 35)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnAddFiles
        '
        Me.btnAddFiles.Image = My.Resources.Resources.pn_add_source_copy
        Me.btnAddFiles.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnAddFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddFiles.Name = "btnAddFiles"
        Me.btnAddFiles.Size = New System.Drawing.Size(84, 32)
        Me.btnAddFiles.Text = "   Add Files"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 35)
        '
        'btnAddFolder
        '
        Me.btnAddFolder.Image = My.Resources.Resources.folder_open_document_text
        Me.btnAddFolder.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnAddFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddFolder.Name = "btnAddFolder"
        Me.btnAddFolder.Size = New System.Drawing.Size(156, 32)
        Me.btnAddFolder.Text = "   Add Files From Folders"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 35)
        '
        'tlbDeleteURLs
        '
        Me.tlbDeleteURLs.Image = My.Resources.Resources._1299751234_media_playlist_clear
        Me.tlbDeleteURLs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlbDeleteURLs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbDeleteURLs.Name = "tlbDeleteURLs"
        Me.tlbDeleteURLs.Size = New System.Drawing.Size(142, 32)
        Me.tlbDeleteURLs.Text = "   Delete Selected Files"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 35)
        '
        'btnClearFiles
        '
        Me.btnClearFiles.Image = My.Resources.Resources._1290359143_trashcan_empty
        Me.btnClearFiles.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnClearFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClearFiles.Name = "btnClearFiles"
        Me.btnClearFiles.Size = New System.Drawing.Size(123, 32)
        Me.btnClearFiles.Text = "   Empty Files List"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnStart})
        Me.ToolStrip3.Location = New System.Drawing.Point(652, 207)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(253, 35)
        Me.ToolStrip3.TabIndex = 115
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.ForeColor = System.Drawing.Color.IndianRed
        Me.btnStart.Image = My.Resources.Resources._014_view
        Me.btnStart.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(225, 32)
        Me.btnStart.Text = "   Start Search               "
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.ToolStrip4, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel9, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(914, 299)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.filter_button, Me.ToolStripSeparator7, Me.ToolStripButton1, Me.ToolStripSeparator16, Me.btnClearEmails, Me.ToolStripSeparator10, Me.Save_button, Me.ToolStripSeparator14, Me.ToolStripButton3})
        Me.ToolStrip4.Location = New System.Drawing.Point(1, 266)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(912, 32)
        Me.ToolStrip4.TabIndex = 112
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'filter_button
        '
        Me.filter_button.Image = My.Resources.Resources.pn_add_source_copy
        Me.filter_button.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.filter_button.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.filter_button.Name = "filter_button"
        Me.filter_button.Size = New System.Drawing.Size(115, 29)
        Me.filter_button.Text = "   Filter Email List"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 32)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.pn_add_source_copy
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(120, 29)
        Me.ToolStripButton1.Text = "   Filter Phone List"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 32)
        '
        'btnClearEmails
        '
        Me.btnClearEmails.Image = My.Resources.Resources.folder_open_document_text
        Me.btnClearEmails.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnClearEmails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClearEmails.Name = "btnClearEmails"
        Me.btnClearEmails.Size = New System.Drawing.Size(84, 29)
        Me.btnClearEmails.Text = "   Clear List"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 32)
        '
        'Save_button
        '
        Me.Save_button.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_button.ForeColor = System.Drawing.Color.IndianRed
        Me.Save_button.Image = My.Resources.Resources.page_save_16
        Me.Save_button.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Save_button.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Save_button.Name = "Save_button"
        Me.Save_button.Size = New System.Drawing.Size(166, 29)
        Me.Save_button.Text = "Save Extracted List"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 32)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.application_exit
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(126, 29)
        Me.ToolStripButton3.Text = "   Exit Application"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Firebrick
        Me.Label1.Image = My.Resources.Resources._1299664138_send
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(5, 1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(904, 30)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "        Extracted List - Extracted Phone Numbers and Emails from Files"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.TabControl2)
        Me.Panel9.Controls.Add(Me.txtEmails)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(1, 32)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(912, 233)
        Me.Panel9.TabIndex = 111
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(912, 233)
        Me.TabControl2.TabIndex = 112
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lstEmailList)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(904, 207)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Email List"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lstEmailList
        '
        Me.lstEmailList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstEmailList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lstEmailList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEmailList.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEmailList.FullRowSelect = True
        Me.lstEmailList.GridLines = True
        Me.lstEmailList.Location = New System.Drawing.Point(3, 3)
        Me.lstEmailList.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lstEmailList.Name = "lstEmailList"
        Me.lstEmailList.Size = New System.Drawing.Size(898, 201)
        Me.lstEmailList.SmallImageList = Me.imageList2
        Me.lstEmailList.TabIndex = 109
        Me.lstEmailList.UseCompatibleStateImageBehavior = False
        Me.lstEmailList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "S.No."
        Me.ColumnHeader4.Width = 85
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Email Address"
        Me.ColumnHeader6.Width = 250
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "File Name"
        Me.ColumnHeader7.Width = 300
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "File with Path"
        Me.ColumnHeader8.Width = 0
        '
        'imageList2
        '
        Me.imageList2.ImageStream = CType(resources.GetObject("imageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList2.Images.SetKeyName(0, "1325747046_mail.png")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lstPhoneList)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(904, 207)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Phone List"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lstPhoneList
        '
        Me.lstPhoneList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstPhoneList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30})
        Me.lstPhoneList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPhoneList.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPhoneList.FullRowSelect = True
        Me.lstPhoneList.GridLines = True
        Me.lstPhoneList.Location = New System.Drawing.Point(3, 3)
        Me.lstPhoneList.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lstPhoneList.Name = "lstPhoneList"
        Me.lstPhoneList.Size = New System.Drawing.Size(898, 201)
        Me.lstPhoneList.SmallImageList = Me.imageList2
        Me.lstPhoneList.TabIndex = 110
        Me.lstPhoneList.UseCompatibleStateImageBehavior = False
        Me.lstPhoneList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "S.No."
        Me.ColumnHeader9.Width = 85
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Phone Numbers"
        Me.ColumnHeader28.Width = 250
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "File Name"
        Me.ColumnHeader29.Width = 300
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "File with Path"
        Me.ColumnHeader30.Width = 0
        '
        'txtEmails
        '
        Me.txtEmails.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmails.Location = New System.Drawing.Point(0, 0)
        Me.txtEmails.Name = "txtEmails"
        Me.txtEmails.Size = New System.Drawing.Size(912, 233)
        Me.txtEmails.TabIndex = 111
        Me.txtEmails.Text = ""
        '
        'panelSearchDir
        '
        Me.panelSearchDir.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelSearchDir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelSearchDir.Controls.Add(Me.GroupBox1)
        Me.panelSearchDir.Controls.Add(Me.btnChangeFolder)
        Me.panelSearchDir.Controls.Add(Me.optNativeDirectory)
        Me.panelSearchDir.Controls.Add(Me.optAllDirectories)
        Me.panelSearchDir.Controls.Add(Me.Panel82)
        Me.panelSearchDir.Controls.Add(Me.lblSelectedDir)
        Me.panelSearchDir.Controls.Add(Me.Label64)
        Me.panelSearchDir.Controls.Add(Me.chkTextFiles)
        Me.panelSearchDir.Controls.Add(Me.chkPowerpointFiles)
        Me.panelSearchDir.Controls.Add(Me.chkExcelFiles)
        Me.panelSearchDir.Controls.Add(Me.chkPublisherFiles)
        Me.panelSearchDir.Controls.Add(Me.chkPDFFiles)
        Me.panelSearchDir.Controls.Add(Me.chkAllFilesSerOn)
        Me.panelSearchDir.Controls.Add(Me.chkWordFiles)
        Me.panelSearchDir.Controls.Add(Me.Panel75)
        Me.panelSearchDir.Controls.Add(Me.Panel76)
        Me.panelSearchDir.Controls.Add(Me.Panel77)
        Me.panelSearchDir.Controls.Add(Me.Panel78)
        Me.panelSearchDir.Controls.Add(Me.Panel79)
        Me.panelSearchDir.Controls.Add(Me.Panel80)
        Me.panelSearchDir.Controls.Add(Me.btnCancelSer)
        Me.panelSearchDir.Controls.Add(Me.btnLoadFiles)
        Me.panelSearchDir.Controls.Add(Me.Panel81)
        Me.panelSearchDir.Controls.Add(Me.Label63)
        Me.panelSearchDir.Location = New System.Drawing.Point(302, 188)
        Me.panelSearchDir.Name = "panelSearchDir"
        Me.panelSearchDir.Size = New System.Drawing.Size(361, 289)
        Me.panelSearchDir.TabIndex = 111
        Me.panelSearchDir.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbLoadOnly)
        Me.GroupBox1.Controls.Add(Me.chkLoadOnly)
        Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(237, 156)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(110, 59)
        Me.GroupBox1.TabIndex = 84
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
        Me.btnChangeFolder.Location = New System.Drawing.Point(183, 39)
        Me.btnChangeFolder.Name = "btnChangeFolder"
        Me.btnChangeFolder.Size = New System.Drawing.Size(167, 22)
        Me.btnChangeFolder.TabIndex = 83
        Me.btnChangeFolder.Text = "Change Folder"
        Me.btnChangeFolder.UseVisualStyleBackColor = True
        '
        'optNativeDirectory
        '
        Me.optNativeDirectory.AutoSize = True
        Me.optNativeDirectory.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNativeDirectory.ForeColor = System.Drawing.Color.Indigo
        Me.optNativeDirectory.Location = New System.Drawing.Point(159, 230)
        Me.optNativeDirectory.Name = "optNativeDirectory"
        Me.optNativeDirectory.Size = New System.Drawing.Size(150, 22)
        Me.optNativeDirectory.TabIndex = 82
        Me.optNativeDirectory.Text = "Only Native Directory"
        Me.optNativeDirectory.UseVisualStyleBackColor = True
        '
        'optAllDirectories
        '
        Me.optAllDirectories.AutoSize = True
        Me.optAllDirectories.Checked = True
        Me.optAllDirectories.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAllDirectories.ForeColor = System.Drawing.Color.Indigo
        Me.optAllDirectories.Location = New System.Drawing.Point(18, 230)
        Me.optAllDirectories.Name = "optAllDirectories"
        Me.optAllDirectories.Size = New System.Drawing.Size(133, 22)
        Me.optAllDirectories.TabIndex = 82
        Me.optAllDirectories.TabStop = True
        Me.optAllDirectories.Text = "All Sub Directories"
        Me.optAllDirectories.UseVisualStyleBackColor = True
        '
        'Panel82
        '
        Me.Panel82.BackColor = System.Drawing.Color.Lavender
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Location = New System.Drawing.Point(15, 227)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(335, 1)
        Me.Panel82.TabIndex = 81
        '
        'lblSelectedDir
        '
        Me.lblSelectedDir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedDir.ForeColor = System.Drawing.Color.Maroon
        Me.lblSelectedDir.Location = New System.Drawing.Point(15, 64)
        Me.lblSelectedDir.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSelectedDir.Name = "lblSelectedDir"
        Me.lblSelectedDir.Size = New System.Drawing.Size(335, 31)
        Me.lblSelectedDir.TabIndex = 80
        Me.lblSelectedDir.Text = "#"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Maroon
        Me.Label64.Location = New System.Drawing.Point(15, 42)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(146, 13)
        Me.Label64.TabIndex = 80
        Me.Label64.Text = "Your Selected Folder is :"
        '
        'chkTextFiles
        '
        Me.chkTextFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTextFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkTextFiles.Location = New System.Drawing.Point(16, 199)
        Me.chkTextFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkTextFiles.Name = "chkTextFiles"
        Me.chkTextFiles.Size = New System.Drawing.Size(169, 22)
        Me.chkTextFiles.TabIndex = 79
        Me.chkTextFiles.Text = "Text Files (TXT/INI/LOG)"
        Me.chkTextFiles.UseVisualStyleBackColor = True
        '
        'chkPowerpointFiles
        '
        Me.chkPowerpointFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerpointFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkPowerpointFiles.Location = New System.Drawing.Point(16, 175)
        Me.chkPowerpointFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkPowerpointFiles.Name = "chkPowerpointFiles"
        Me.chkPowerpointFiles.Size = New System.Drawing.Size(225, 22)
        Me.chkPowerpointFiles.TabIndex = 79
        Me.chkPowerpointFiles.Text = "Powerpoint Files (PPT/PPTX/PPTM)"
        Me.chkPowerpointFiles.UseVisualStyleBackColor = True
        '
        'chkExcelFiles
        '
        Me.chkExcelFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExcelFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkExcelFiles.Location = New System.Drawing.Point(16, 151)
        Me.chkExcelFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkExcelFiles.Name = "chkExcelFiles"
        Me.chkExcelFiles.Size = New System.Drawing.Size(186, 22)
        Me.chkExcelFiles.TabIndex = 79
        Me.chkExcelFiles.Text = "Excel Files (XLS/XLSX/XLSM)"
        Me.chkExcelFiles.UseVisualStyleBackColor = True
        '
        'chkPublisherFiles
        '
        Me.chkPublisherFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPublisherFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkPublisherFiles.Location = New System.Drawing.Point(243, 127)
        Me.chkPublisherFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkPublisherFiles.Name = "chkPublisherFiles"
        Me.chkPublisherFiles.Size = New System.Drawing.Size(113, 22)
        Me.chkPublisherFiles.TabIndex = 79
        Me.chkPublisherFiles.Text = "Publisher (PUB)"
        Me.chkPublisherFiles.UseVisualStyleBackColor = True
        '
        'chkPDFFiles
        '
        Me.chkPDFFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPDFFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkPDFFiles.Location = New System.Drawing.Point(243, 101)
        Me.chkPDFFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkPDFFiles.Name = "chkPDFFiles"
        Me.chkPDFFiles.Size = New System.Drawing.Size(111, 22)
        Me.chkPDFFiles.TabIndex = 79
        Me.chkPDFFiles.Text = "PDF Files (PDF)"
        Me.chkPDFFiles.UseVisualStyleBackColor = True
        '
        'chkAllFilesSerOn
        '
        Me.chkAllFilesSerOn.Checked = True
        Me.chkAllFilesSerOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllFilesSerOn.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllFilesSerOn.ForeColor = System.Drawing.Color.Indigo
        Me.chkAllFilesSerOn.Location = New System.Drawing.Point(16, 102)
        Me.chkAllFilesSerOn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkAllFilesSerOn.Name = "chkAllFilesSerOn"
        Me.chkAllFilesSerOn.Size = New System.Drawing.Size(135, 22)
        Me.chkAllFilesSerOn.TabIndex = 79
        Me.chkAllFilesSerOn.Text = "All Supported Files"
        Me.chkAllFilesSerOn.UseVisualStyleBackColor = True
        '
        'chkWordFiles
        '
        Me.chkWordFiles.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWordFiles.ForeColor = System.Drawing.Color.Indigo
        Me.chkWordFiles.Location = New System.Drawing.Point(16, 127)
        Me.chkWordFiles.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkWordFiles.Name = "chkWordFiles"
        Me.chkWordFiles.Size = New System.Drawing.Size(220, 22)
        Me.chkWordFiles.TabIndex = 79
        Me.chkWordFiles.Text = "Word Files (DOC/DOCX/DOCM/RTF)"
        Me.chkWordFiles.UseVisualStyleBackColor = True
        '
        'Panel75
        '
        Me.Panel75.BackColor = System.Drawing.Color.Lavender
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Location = New System.Drawing.Point(15, 98)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(335, 1)
        Me.Panel75.TabIndex = 78
        '
        'Panel76
        '
        Me.Panel76.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel76.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel76.Location = New System.Drawing.Point(3, 285)
        Me.Panel76.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(353, 2)
        Me.Panel76.TabIndex = 75
        '
        'Panel77
        '
        Me.Panel77.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel77.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel77.Location = New System.Drawing.Point(0, 2)
        Me.Panel77.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(3, 285)
        Me.Panel77.TabIndex = 74
        '
        'Panel78
        '
        Me.Panel78.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel78.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel78.Location = New System.Drawing.Point(356, 2)
        Me.Panel78.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(3, 285)
        Me.Panel78.TabIndex = 73
        '
        'Panel79
        '
        Me.Panel79.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel79.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel79.Location = New System.Drawing.Point(0, 0)
        Me.Panel79.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(359, 2)
        Me.Panel79.TabIndex = 72
        '
        'Panel80
        '
        Me.Panel80.BackColor = System.Drawing.Color.Lavender
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Location = New System.Drawing.Point(15, 254)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(335, 1)
        Me.Panel80.TabIndex = 31
        '
        'btnCancelSer
        '
        Me.btnCancelSer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelSer.ForeColor = System.Drawing.Color.Maroon
        Me.btnCancelSer.Location = New System.Drawing.Point(176, 259)
        Me.btnCancelSer.Name = "btnCancelSer"
        Me.btnCancelSer.Size = New System.Drawing.Size(107, 22)
        Me.btnCancelSer.TabIndex = 30
        Me.btnCancelSer.Text = "Cancel"
        Me.btnCancelSer.UseVisualStyleBackColor = True
        '
        'btnLoadFiles
        '
        Me.btnLoadFiles.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadFiles.ForeColor = System.Drawing.Color.Maroon
        Me.btnLoadFiles.Location = New System.Drawing.Point(70, 259)
        Me.btnLoadFiles.Name = "btnLoadFiles"
        Me.btnLoadFiles.Size = New System.Drawing.Size(100, 22)
        Me.btnLoadFiles.TabIndex = 29
        Me.btnLoadFiles.Text = "Load"
        Me.btnLoadFiles.UseVisualStyleBackColor = True
        '
        'Panel81
        '
        Me.Panel81.BackColor = System.Drawing.Color.Lavender
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Location = New System.Drawing.Point(15, 36)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(335, 1)
        Me.Panel81.TabIndex = 5
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Maroon
        Me.Label63.Location = New System.Drawing.Point(11, 7)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(203, 27)
        Me.Label63.TabIndex = 4
        Me.Label63.Text = "Search & Load Files"
        Me.Label63.UseMnemonic = False
        '
        'clmFileName
        '
        Me.clmFileName.DisplayIndex = 0
        Me.clmFileName.Text = "File Name"
        Me.clmFileName.Width = 245
        '
        'clmPath
        '
        Me.clmPath.DisplayIndex = 1
        Me.clmPath.Text = "File Path"
        Me.clmPath.Width = 0
        '
        'clmWords
        '
        Me.clmWords.DisplayIndex = 2
        Me.clmWords.Text = "Words"
        Me.clmWords.Width = 89
        '
        'clmLine
        '
        Me.clmLine.DisplayIndex = 3
        Me.clmLine.Text = "Lines"
        Me.clmLine.Width = 78
        '
        'clmStatus
        '
        Me.clmStatus.DisplayIndex = 8
        Me.clmStatus.Text = "Status"
        Me.clmStatus.Width = 68
        '
        'clmPages
        '
        Me.clmPages.DisplayIndex = 4
        Me.clmPages.Text = "Pages"
        Me.clmPages.Width = 70
        '
        'clmChars
        '
        Me.clmChars.DisplayIndex = 5
        Me.clmChars.Text = "Chars"
        Me.clmChars.Width = 93
        '
        'clmAmount
        '
        Me.clmAmount.DisplayIndex = 7
        Me.clmAmount.Text = "Amount"
        Me.clmAmount.Width = 74
        '
        'clmCharsSp
        '
        Me.clmCharsSp.DisplayIndex = 6
        Me.clmCharsSp.Text = "Chars & Spaces"
        Me.clmCharsSp.Width = 110
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.DisplayIndex = 0
        Me.ColumnHeader10.Text = "File Name"
        Me.ColumnHeader10.Width = 245
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.DisplayIndex = 1
        Me.ColumnHeader11.Text = "File Path"
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.DisplayIndex = 2
        Me.ColumnHeader12.Text = "Words"
        Me.ColumnHeader12.Width = 89
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.DisplayIndex = 3
        Me.ColumnHeader13.Text = "Lines"
        Me.ColumnHeader13.Width = 78
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.DisplayIndex = 8
        Me.ColumnHeader14.Text = "Status"
        Me.ColumnHeader14.Width = 68
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.DisplayIndex = 4
        Me.ColumnHeader15.Text = "Pages"
        Me.ColumnHeader15.Width = 70
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.DisplayIndex = 5
        Me.ColumnHeader16.Text = "Chars"
        Me.ColumnHeader16.Width = 93
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.DisplayIndex = 7
        Me.ColumnHeader17.Text = "Amount"
        Me.ColumnHeader17.Width = 74
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.DisplayIndex = 6
        Me.ColumnHeader18.Text = "Chars & Spaces"
        Me.ColumnHeader18.Width = 110
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.DisplayIndex = 0
        Me.ColumnHeader19.Text = "File Name"
        Me.ColumnHeader19.Width = 245
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.DisplayIndex = 1
        Me.ColumnHeader20.Text = "File Path"
        Me.ColumnHeader20.Width = 0
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.DisplayIndex = 2
        Me.ColumnHeader21.Text = "Words"
        Me.ColumnHeader21.Width = 89
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.DisplayIndex = 3
        Me.ColumnHeader22.Text = "Lines"
        Me.ColumnHeader22.Width = 78
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.DisplayIndex = 8
        Me.ColumnHeader23.Text = "Status"
        Me.ColumnHeader23.Width = 68
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.DisplayIndex = 4
        Me.ColumnHeader24.Text = "Pages"
        Me.ColumnHeader24.Width = 70
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.DisplayIndex = 5
        Me.ColumnHeader25.Text = "Chars"
        Me.ColumnHeader25.Width = 93
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.DisplayIndex = 7
        Me.ColumnHeader26.Text = "Amount"
        Me.ColumnHeader26.Width = 74
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.DisplayIndex = 6
        Me.ColumnHeader27.Text = "Chars & Spaces"
        Me.ColumnHeader27.Width = 110
        '
        'dlgColour
        '
        Me.dlgColour.FullOpen = True
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.AutoSize = False
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(48, 24)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(920, 662)
        Me.Controls.Add(Me.lblMinimize)
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.tblMain)
        Me.Controls.Add(Me.panelExit)
        Me.Controls.Add(Me.panelSearchDir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email and Phone Extractor Files  -  Extracts Phone and Email Addresses from Lo" & _
            "cal Files"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.panelExit.ResumeLayout(False)
        Me.panelExit.PerformLayout()
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.panelSearchDir.ResumeLayout(False)
        Me.panelSearchDir.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
