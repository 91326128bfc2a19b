<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormIxleVik
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormIxleVik))
        Me.PanelTopColor = New System.Windows.Forms.Panel()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAlert = New System.Windows.Forms.PictureBox()
        Me.ComboLang = New System.Windows.Forms.ComboBox()
        Me.ButtonDraw = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TextDuration = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TextStatusBar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TextRemotePassword = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerStartHost = New System.ComponentModel.BackgroundWorker()
        Me.TabOptions = New System.Windows.Forms.TabControl()
        Me.TabPageReboot = New System.Windows.Forms.TabPage()
        Me.GroupBoxDesktopMode = New System.Windows.Forms.GroupBox()
        Me.ButtonDesktopModeHelp = New System.Windows.Forms.Button()
        Me.ButtonDesktopMode = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LinkLabelPCHelp = New System.Windows.Forms.LinkLabel()
        Me.ButtonRemoveService = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxServiceEmail = New System.Windows.Forms.TextBox()
        Me.ComboBoxServiceExpiry = New System.Windows.Forms.ComboBox()
        Me.CheckBoxShowSrvPassword = New System.Windows.Forms.CheckBox()
        Me.ButtonInstallService = New System.Windows.Forms.Button()
        Me.TextBoxServicePassword = New System.Windows.Forms.TextBox()
        Me.TextBoxHostName = New System.Windows.Forms.TextBox()
        Me.TabPageViewService = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ButtonRefreshPCListCenter = New System.Windows.Forms.Button()
        Me.ButtonLoginToViewPCs = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.WebBrowserMyList = New System.Windows.Forms.WebBrowser()
        Me.CheckUseP2PSrv = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonRefreshPCList = New System.Windows.Forms.Button()
        Me.CheckWinRDP = New System.Windows.Forms.CheckBox()
        Me.ButtonConnectToPC = New System.Windows.Forms.Button()
        Me.TextServicePass = New System.Windows.Forms.TextBox()
        Me.TabPageAll = New System.Windows.Forms.TabPage()
        Me.ButtonShowShareRegion = New System.Windows.Forms.Button()
        Me.ButtonShowHelp = New System.Windows.Forms.Button()
        Me.ButtonShowSettings = New System.Windows.Forms.Button()
        Me.ButtonShowReboot = New System.Windows.Forms.Button()
        Me.ButtonShowSchedule = New System.Windows.Forms.Button()
        Me.ButtonShowChat = New System.Windows.Forms.Button()
        Me.TabPageShareApplication = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonSharePrimary = New System.Windows.Forms.Button()
        Me.ButtonShareApplciation = New System.Windows.Forms.Button()
        Me.ListBoxActiveWindows = New System.Windows.Forms.ListBox()
        Me.TabPageSchedule = New System.Windows.Forms.TabPage()
        Me.GroupBoxSchedule = New System.Windows.Forms.GroupBox()
        Me.ButtonSchOutlook = New System.Windows.Forms.Button()
        Me.ButtonInviteUsersWeb = New System.Windows.Forms.Button()
        Me.ButtonStartScheduled = New System.Windows.Forms.Button()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtSchPassword = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.TabPageSettings = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBoxCloseSettings = New System.Windows.Forms.PictureBox()
        Me.CheckBoxRemoteInput = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFileTransfer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLocalInput = New System.Windows.Forms.CheckBox()
        Me.ButtonSaveSettings = New System.Windows.Forms.Button()
        Me.CheckUseP2P = New System.Windows.Forms.CheckBox()
        Me.LabelP2PStatus = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckUseSocks = New System.Windows.Forms.CheckBox()
        Me.OptionAuth1 = New System.Windows.Forms.RadioButton()
        Me.OptionAuth = New System.Windows.Forms.RadioButton()
        Me.LabelAuth = New System.Windows.Forms.Label()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.TextProxyUsername = New System.Windows.Forms.TextBox()
        Me.TextProxyPass = New System.Windows.Forms.TextBox()
        Me.LabelUserName = New System.Windows.Forms.Label()
        Me.TextProxyPort = New System.Windows.Forms.TextBox()
        Me.LabelPort = New System.Windows.Forms.Label()
        Me.TextProxyServer = New System.Windows.Forms.TextBox()
        Me.LabelServer = New System.Windows.Forms.Label()
        Me.CheckUseHttp = New System.Windows.Forms.CheckBox()
        Me.CheckEnableProxy = New System.Windows.Forms.CheckBox()
        Me.TabPageDebug = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.ButtonMonitor = New System.Windows.Forms.Button()
        Me.TextBoxDebugEmail = New System.Windows.Forms.TextBox()
        Me.ButtonDebugReport = New System.Windows.Forms.Button()
        Me.ButtonUpdates = New System.Windows.Forms.Button()
        Me.TextBoxDebug = New System.Windows.Forms.TextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuStripTabOptions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextViewPassword = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonIxleVik = New System.Windows.Forms.Button()
        Me.ContextMenuStripShowMore = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemFullControl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemShowApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemScheduled = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemInstallReboot = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerSecs = New System.Windows.Forms.Timer(Me.components)
        Me.TimerHostCheck = New System.Windows.Forms.Timer(Me.components)
        Me.PanelUnlock = New System.Windows.Forms.Panel()
        Me.LabelAppUnlock = New System.Windows.Forms.Label()
        Me.TextBoxUnlockApp = New System.Windows.Forms.TextBox()
        Me.ButtonUnlock = New System.Windows.Forms.Button()
        Me.ContextMenuStripViewSettings = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewPCQualityBetter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewPCQualityBest = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewServicePCRebootReconnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelUserCount = New System.Windows.Forms.Label()
        Me.ContextMenuStripOptions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CommentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareWebControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOptShareFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScreenShotToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnnotationDrawOnScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MakeMePresenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewNewPresenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSwitch = New System.Windows.Forms.ToolStripSeparator()
        Me.ChatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstallServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewServicePCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDesktopMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareApplicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScheduleToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportProblemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripFile = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PanelGrayColor = New System.Windows.Forms.Panel()
        Me.SplitContainerEULA = New System.Windows.Forms.SplitContainer()
        Me.WebBrowserEULA = New System.Windows.Forms.WebBrowser()
        Me.EulaCancel = New System.Windows.Forms.Button()
        Me.EulaOK = New System.Windows.Forms.Button()
        Me.ContextMenuStripSharePassword = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyShareLinkToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareLinkEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebBrowserFreeFooter = New System.Windows.Forms.WebBrowser()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelGrayColor2 = New System.Windows.Forms.Panel()
        Me.PictureBoxViewSettings = New System.Windows.Forms.PictureBox()
        Me.ButtonViewPC = New System.Windows.Forms.Button()
        Me.PictureBoxShowMore = New System.Windows.Forms.PictureBox()
        Me.ButtonOptions = New System.Windows.Forms.Button()
        Me.ButtonFolder = New System.Windows.Forms.Button()
        Me.ButtonRecord = New System.Windows.Forms.Button()
        Me.ButtonAllPCs = New System.Windows.Forms.Button()
        Me.ButtonChat = New System.Windows.Forms.Button()
        Me.PictureBoxInviteUsers = New System.Windows.Forms.PictureBox()
        Me.ButtonStopSharing = New System.Windows.Forms.Button()
        Me.ButtonTickets = New System.Windows.Forms.Button()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.PanelTopColor.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabOptions.SuspendLayout()
        Me.TabPageReboot.SuspendLayout()
        Me.GroupBoxDesktopMode.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPageViewService.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageAll.SuspendLayout()
        Me.TabPageShareApplication.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSchedule.SuspendLayout()
        Me.GroupBoxSchedule.SuspendLayout()
        Me.TabPageSettings.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxCloseSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPageDebug.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.ContextMenuStripTabOptions.SuspendLayout()
        Me.ContextMenuStripShowMore.SuspendLayout()
        Me.PanelUnlock.SuspendLayout()
        Me.ContextMenuStripViewSettings.SuspendLayout()
        Me.ContextMenuStripOptions.SuspendLayout()
        CType(Me.SplitContainerEULA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerEULA.Panel1.SuspendLayout()
        Me.SplitContainerEULA.Panel2.SuspendLayout()
        Me.SplitContainerEULA.SuspendLayout()
        Me.ContextMenuStripSharePassword.SuspendLayout()
        CType(Me.PictureBoxViewSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxShowMore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxInviteUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTopColor
        '
        Me.PanelTopColor.BackColor = System.Drawing.Color.White
        Me.PanelTopColor.Controls.Add(Me.PictureBoxLogo)
        Me.PanelTopColor.Controls.Add(Me.PictureBoxAlert)
        Me.PanelTopColor.Controls.Add(Me.ComboLang)
        Me.PanelTopColor.Controls.Add(Me.ButtonDraw)
        Me.PanelTopColor.Location = New System.Drawing.Point(0, 0)
        Me.PanelTopColor.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTopColor.Name = "PanelTopColor"
        Me.PanelTopColor.Size = New System.Drawing.Size(534, 61)
        Me.PanelTopColor.TabIndex = 1
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.BackColor = System.Drawing.Color.White
        Me.PictureBoxLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBoxLogo.ErrorImage = Nothing
        Me.PictureBoxLogo.ImageLocation = ""
        Me.PictureBoxLogo.InitialImage = Nothing
        Me.PictureBoxLogo.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxLogo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.PictureBoxLogo.Size = New System.Drawing.Size(362, 61)
        Me.PictureBoxLogo.TabIndex = 2
        Me.PictureBoxLogo.TabStop = False
        '
        'PictureBoxAlert
        '
        Me.PictureBoxAlert.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAlert.BackgroundImage = My.Resources.Resources.download
        Me.PictureBoxAlert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxAlert.Location = New System.Drawing.Point(368, 22)
        Me.PictureBoxAlert.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureBoxAlert.Name = "PictureBoxAlert"
        Me.PictureBoxAlert.Size = New System.Drawing.Size(26, 23)
        Me.PictureBoxAlert.TabIndex = 0
        Me.PictureBoxAlert.TabStop = False
        Me.PictureBoxAlert.Visible = False
        '
        'ComboLang
        '
        Me.ComboLang.FormattingEnabled = True
        Me.ComboLang.Location = New System.Drawing.Point(452, 22)
        Me.ComboLang.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboLang.Name = "ComboLang"
        Me.ComboLang.Size = New System.Drawing.Size(74, 21)
        Me.ComboLang.TabIndex = 7
        '
        'ButtonDraw
        '
        Me.ButtonDraw.BackColor = System.Drawing.Color.White
        Me.ButtonDraw.BackgroundImage = My.Resources.Resources.edit48_clean
        Me.ButtonDraw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonDraw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDraw.ForeColor = System.Drawing.Color.White
        Me.ButtonDraw.Location = New System.Drawing.Point(418, 15)
        Me.ButtonDraw.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonDraw.Name = "ButtonDraw"
        Me.ButtonDraw.Size = New System.Drawing.Size(30, 32)
        Me.ButtonDraw.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ButtonDraw, "Options")
        Me.ButtonDraw.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextDuration, Me.TextStatusBar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 411)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 14, 0)
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(683, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TextDuration
        '
        Me.TextDuration.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextDuration.ForeColor = System.Drawing.Color.White
        Me.TextDuration.Name = "TextDuration"
        Me.TextDuration.Size = New System.Drawing.Size(49, 17)
        Me.TextDuration.Text = "00:00:00"
        '
        'TextStatusBar
        '
        Me.TextStatusBar.ForeColor = System.Drawing.Color.White
        Me.TextStatusBar.Name = "TextStatusBar"
        Me.TextStatusBar.Size = New System.Drawing.Size(90, 17)
        Me.TextStatusBar.Text = "12:00 PM Ready"
        '
        'TextRemotePassword
        '
        Me.TextRemotePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextRemotePassword.Location = New System.Drawing.Point(546, 87)
        Me.TextRemotePassword.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextRemotePassword.Name = "TextRemotePassword"
        Me.TextRemotePassword.Size = New System.Drawing.Size(98, 26)
        Me.TextRemotePassword.TabIndex = 2
        Me.TextRemotePassword.Visible = False
        '
        'BackgroundWorker1
        '
        '
        'BackgroundWorkerStartHost
        '
        '
        'TabOptions
        '
        Me.TabOptions.Controls.Add(Me.TabPageReboot)
        Me.TabOptions.Controls.Add(Me.TabPageViewService)
        Me.TabOptions.Controls.Add(Me.TabPageAll)
        Me.TabOptions.Controls.Add(Me.TabPageShareApplication)
        Me.TabOptions.Controls.Add(Me.TabPageSchedule)
        Me.TabOptions.Controls.Add(Me.TabPageSettings)
        Me.TabOptions.Controls.Add(Me.TabPageDebug)
        Me.TabOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabOptions.ImageList = Me.ImageList1
        Me.TabOptions.ItemSize = New System.Drawing.Size(58, 35)
        Me.TabOptions.Location = New System.Drawing.Point(0, 154)
        Me.TabOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.TabOptions.Name = "TabOptions"
        Me.TabOptions.Padding = New System.Drawing.Point(0, 0)
        Me.TabOptions.RightToLeftLayout = True
        Me.TabOptions.SelectedIndex = 0
        Me.TabOptions.Size = New System.Drawing.Size(534, 426)
        Me.TabOptions.TabIndex = 17
        Me.TabOptions.Visible = False
        '
        'TabPageReboot
        '
        Me.TabPageReboot.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.TabPageReboot.Controls.Add(Me.GroupBoxDesktopMode)
        Me.TabPageReboot.Controls.Add(Me.GroupBox3)
        Me.TabPageReboot.ImageKey = "ic_computer_0061b3_24dp_2x.png"
        Me.TabPageReboot.Location = New System.Drawing.Point(4, 39)
        Me.TabPageReboot.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPageReboot.Name = "TabPageReboot"
        Me.TabPageReboot.Size = New System.Drawing.Size(526, 383)
        Me.TabPageReboot.TabIndex = 9
        Me.TabPageReboot.Text = "Install Service"
        '
        'GroupBoxDesktopMode
        '
        Me.GroupBoxDesktopMode.Controls.Add(Me.ButtonDesktopModeHelp)
        Me.GroupBoxDesktopMode.Controls.Add(Me.ButtonDesktopMode)
        Me.GroupBoxDesktopMode.ForeColor = System.Drawing.Color.White
        Me.GroupBoxDesktopMode.Location = New System.Drawing.Point(104, 340)
        Me.GroupBoxDesktopMode.Name = "GroupBoxDesktopMode"
        Me.GroupBoxDesktopMode.Size = New System.Drawing.Size(386, 28)
        Me.GroupBoxDesktopMode.TabIndex = 36
        Me.GroupBoxDesktopMode.TabStop = False
        Me.GroupBoxDesktopMode.Text = "Desktop Mode (Limited)"
        Me.GroupBoxDesktopMode.Visible = False
        '
        'ButtonDesktopModeHelp
        '
        Me.ButtonDesktopModeHelp.ForeColor = System.Drawing.Color.Black
        Me.ButtonDesktopModeHelp.Location = New System.Drawing.Point(415, 37)
        Me.ButtonDesktopModeHelp.Name = "ButtonDesktopModeHelp"
        Me.ButtonDesktopModeHelp.Size = New System.Drawing.Size(28, 28)
        Me.ButtonDesktopModeHelp.TabIndex = 45
        Me.ButtonDesktopModeHelp.Text = "?"
        Me.ButtonDesktopModeHelp.UseVisualStyleBackColor = True
        '
        'ButtonDesktopMode
        '
        Me.ButtonDesktopMode.ForeColor = System.Drawing.Color.Black
        Me.ButtonDesktopMode.Location = New System.Drawing.Point(98, 21)
        Me.ButtonDesktopMode.Name = "ButtonDesktopMode"
        Me.ButtonDesktopMode.Size = New System.Drawing.Size(164, 28)
        Me.ButtonDesktopMode.TabIndex = 43
        Me.ButtonDesktopMode.Text = "Run in Desktop Mode"
        Me.ButtonDesktopMode.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LinkLabelPCHelp)
        Me.GroupBox3.Controls.Add(Me.ButtonRemoveService)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.TextBoxServiceEmail)
        Me.GroupBox3.Controls.Add(Me.ComboBoxServiceExpiry)
        Me.GroupBox3.Controls.Add(Me.CheckBoxShowSrvPassword)
        Me.GroupBox3.Controls.Add(Me.ButtonInstallService)
        Me.GroupBox3.Controls.Add(Me.TextBoxServicePassword)
        Me.GroupBox3.Controls.Add(Me.TextBoxHostName)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(26, 27)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox3.Size = New System.Drawing.Size(474, 307)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Install as Service (Reconnect on Reboot)"
        '
        'LinkLabelPCHelp
        '
        Me.LinkLabelPCHelp.AutoSize = True
        Me.LinkLabelPCHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelPCHelp.LinkColor = System.Drawing.Color.White
        Me.LinkLabelPCHelp.Location = New System.Drawing.Point(182, 267)
        Me.LinkLabelPCHelp.Name = "LinkLabelPCHelp"
        Me.LinkLabelPCHelp.Size = New System.Drawing.Size(112, 16)
        Me.LinkLabelPCHelp.TabIndex = 42
        Me.LinkLabelPCHelp.TabStop = True
        Me.LinkLabelPCHelp.Text = "Help and Support"
        Me.LinkLabelPCHelp.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'ButtonRemoveService
        '
        Me.ButtonRemoveService.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRemoveService.ForeColor = System.Drawing.Color.IndianRed
        Me.ButtonRemoveService.Location = New System.Drawing.Point(110, 214)
        Me.ButtonRemoveService.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonRemoveService.Name = "ButtonRemoveService"
        Me.ButtonRemoveService.Size = New System.Drawing.Size(256, 30)
        Me.ButtonRemoveService.TabIndex = 37
        Me.ButtonRemoveService.Text = "Remove Service"
        Me.ButtonRemoveService.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(26, 148)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 24)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Auto Stop"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(22, 122)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 20)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Your Email"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(22, 89)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 20)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Password"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(26, 56)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 23)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Host Name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBoxServiceEmail
        '
        Me.TextBoxServiceEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxServiceEmail.Location = New System.Drawing.Point(110, 115)
        Me.TextBoxServiceEmail.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBoxServiceEmail.Name = "TextBoxServiceEmail"
        Me.TextBoxServiceEmail.Size = New System.Drawing.Size(256, 26)
        Me.TextBoxServiceEmail.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.TextBoxServiceEmail, "Email if forgot password")
        '
        'ComboBoxServiceExpiry
        '
        Me.ComboBoxServiceExpiry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxServiceExpiry.FormattingEnabled = True
        Me.ComboBoxServiceExpiry.Items.AddRange(New Object() {"Auto Stop In 2 Days", "Auto Stop In 5 Days", "Auto Stop In 10 Days", "Always On"})
        Me.ComboBoxServiceExpiry.Location = New System.Drawing.Point(110, 148)
        Me.ComboBoxServiceExpiry.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBoxServiceExpiry.Name = "ComboBoxServiceExpiry"
        Me.ComboBoxServiceExpiry.Size = New System.Drawing.Size(256, 24)
        Me.ComboBoxServiceExpiry.TabIndex = 34
        Me.ComboBoxServiceExpiry.Visible = False
        '
        'CheckBoxShowSrvPassword
        '
        Me.CheckBoxShowSrvPassword.AutoSize = True
        Me.CheckBoxShowSrvPassword.Location = New System.Drawing.Point(307, 87)
        Me.CheckBoxShowSrvPassword.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckBoxShowSrvPassword.Name = "CheckBoxShowSrvPassword"
        Me.CheckBoxShowSrvPassword.Size = New System.Drawing.Size(59, 20)
        Me.CheckBoxShowSrvPassword.TabIndex = 32
        Me.CheckBoxShowSrvPassword.Text = "Show"
        Me.CheckBoxShowSrvPassword.UseVisualStyleBackColor = True
        '
        'ButtonInstallService
        '
        Me.ButtonInstallService.ForeColor = System.Drawing.Color.ForestGreen
        Me.ButtonInstallService.Location = New System.Drawing.Point(110, 177)
        Me.ButtonInstallService.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonInstallService.Name = "ButtonInstallService"
        Me.ButtonInstallService.Size = New System.Drawing.Size(256, 30)
        Me.ButtonInstallService.TabIndex = 35
        Me.ButtonInstallService.Text = "Install Service on this PC"
        Me.ButtonInstallService.UseVisualStyleBackColor = True
        '
        'TextBoxServicePassword
        '
        Me.TextBoxServicePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxServicePassword.Location = New System.Drawing.Point(110, 82)
        Me.TextBoxServicePassword.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBoxServicePassword.Name = "TextBoxServicePassword"
        Me.TextBoxServicePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxServicePassword.Size = New System.Drawing.Size(193, 26)
        Me.TextBoxServicePassword.TabIndex = 31
        '
        'TextBoxHostName
        '
        Me.TextBoxHostName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxHostName.Location = New System.Drawing.Point(110, 51)
        Me.TextBoxHostName.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBoxHostName.Name = "TextBoxHostName"
        Me.TextBoxHostName.Size = New System.Drawing.Size(256, 26)
        Me.TextBoxHostName.TabIndex = 30
        '
        'TabPageViewService
        '
        Me.TabPageViewService.BackColor = System.Drawing.Color.Transparent
        Me.TabPageViewService.Controls.Add(Me.SplitContainer1)
        Me.TabPageViewService.ImageKey = "ic_computer_0061b3_24dp_2x.png"
        Me.TabPageViewService.Location = New System.Drawing.Point(4, 39)
        Me.TabPageViewService.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageViewService.Name = "TabPageViewService"
        Me.TabPageViewService.Size = New System.Drawing.Size(526, 383)
        Me.TabPageViewService.TabIndex = 8
        Me.TabPageViewService.Text = "View Service"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.Desktop
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonRefreshPCListCenter)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonLoginToViewPCs)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.WebBrowserMyList)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.CheckUseP2PSrv)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonRefreshPCList)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CheckWinRDP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonConnectToPC)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextServicePass)
        Me.SplitContainer1.Panel2MinSize = 40
        Me.SplitContainer1.Size = New System.Drawing.Size(526, 383)
        Me.SplitContainer1.SplitterDistance = 342
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 6
        '
        'ButtonRefreshPCListCenter
        '
        Me.ButtonRefreshPCListCenter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ButtonRefreshPCListCenter.Location = New System.Drawing.Point(171, 128)
        Me.ButtonRefreshPCListCenter.Name = "ButtonRefreshPCListCenter"
        Me.ButtonRefreshPCListCenter.Size = New System.Drawing.Size(162, 44)
        Me.ButtonRefreshPCListCenter.TabIndex = 27
        Me.ButtonRefreshPCListCenter.Text = "Refresh"
        Me.ButtonRefreshPCListCenter.UseVisualStyleBackColor = True
        '
        'ButtonLoginToViewPCs
        '
        Me.ButtonLoginToViewPCs.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ButtonLoginToViewPCs.Location = New System.Drawing.Point(171, 43)
        Me.ButtonLoginToViewPCs.Name = "ButtonLoginToViewPCs"
        Me.ButtonLoginToViewPCs.Size = New System.Drawing.Size(162, 44)
        Me.ButtonLoginToViewPCs.TabIndex = 26
        Me.ButtonLoginToViewPCs.Text = "Login To View PCs"
        Me.ButtonLoginToViewPCs.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeight = 40
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 82
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.Height = 33
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(526, 342)
        Me.DataGridView1.TabIndex = 25
        '
        'WebBrowserMyList
        '
        Me.WebBrowserMyList.Location = New System.Drawing.Point(0, 159)
        Me.WebBrowserMyList.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowserMyList.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserMyList.Name = "WebBrowserMyList"
        Me.WebBrowserMyList.ScriptErrorsSuppressed = True
        Me.WebBrowserMyList.Size = New System.Drawing.Size(208, 183)
        Me.WebBrowserMyList.TabIndex = 24
        Me.WebBrowserMyList.Visible = False
        '
        'CheckUseP2PSrv
        '
        Me.CheckUseP2PSrv.AutoSize = True
        Me.CheckUseP2PSrv.ForeColor = System.Drawing.Color.White
        Me.CheckUseP2PSrv.Location = New System.Drawing.Point(364, 10)
        Me.CheckUseP2PSrv.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckUseP2PSrv.Name = "CheckUseP2PSrv"
        Me.CheckUseP2PSrv.Size = New System.Drawing.Size(51, 20)
        Me.CheckUseP2PSrv.TabIndex = 55
        Me.CheckUseP2PSrv.Text = "P2P"
        Me.CheckUseP2PSrv.UseVisualStyleBackColor = True
        Me.CheckUseP2PSrv.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(8, 11)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Select PC"
        '
        'ButtonRefreshPCList
        '
        Me.ButtonRefreshPCList.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonRefreshPCList.BackgroundImage = My.Resources.Resources.ic_refresh_white_24dp_2x
        Me.ButtonRefreshPCList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRefreshPCList.FlatAppearance.BorderSize = 0
        Me.ButtonRefreshPCList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRefreshPCList.Location = New System.Drawing.Point(490, 5)
        Me.ButtonRefreshPCList.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonRefreshPCList.Name = "ButtonRefreshPCList"
        Me.ButtonRefreshPCList.Size = New System.Drawing.Size(30, 30)
        Me.ButtonRefreshPCList.TabIndex = 54
        Me.ButtonRefreshPCList.UseVisualStyleBackColor = False
        '
        'CheckWinRDP
        '
        Me.CheckWinRDP.AutoSize = True
        Me.CheckWinRDP.ForeColor = System.Drawing.Color.White
        Me.CheckWinRDP.Location = New System.Drawing.Point(302, 10)
        Me.CheckWinRDP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckWinRDP.Name = "CheckWinRDP"
        Me.CheckWinRDP.Size = New System.Drawing.Size(55, 20)
        Me.CheckWinRDP.TabIndex = 53
        Me.CheckWinRDP.Text = "RDP"
        Me.CheckWinRDP.UseVisualStyleBackColor = True
        '
        'ButtonConnectToPC
        '
        Me.ButtonConnectToPC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonConnectToPC.FlatAppearance.BorderSize = 0
        Me.ButtonConnectToPC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonConnectToPC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonConnectToPC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonConnectToPC.ForeColor = System.Drawing.Color.White
        Me.ButtonConnectToPC.Location = New System.Drawing.Point(188, 6)
        Me.ButtonConnectToPC.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonConnectToPC.Name = "ButtonConnectToPC"
        Me.ButtonConnectToPC.Size = New System.Drawing.Size(110, 26)
        Me.ButtonConnectToPC.TabIndex = 52
        Me.ButtonConnectToPC.Text = "View PC"
        Me.ButtonConnectToPC.UseVisualStyleBackColor = False
        '
        'TextServicePass
        '
        Me.TextServicePass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextServicePass.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.TextServicePass.Location = New System.Drawing.Point(76, 6)
        Me.TextServicePass.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextServicePass.Name = "TextServicePass"
        Me.TextServicePass.Size = New System.Drawing.Size(110, 26)
        Me.TextServicePass.TabIndex = 51
        Me.TextServicePass.Text = "Password"
        '
        'TabPageAll
        '
        Me.TabPageAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.TabPageAll.Controls.Add(Me.ButtonShowShareRegion)
        Me.TabPageAll.Controls.Add(Me.ButtonShowHelp)
        Me.TabPageAll.Controls.Add(Me.ButtonShowSettings)
        Me.TabPageAll.Controls.Add(Me.ButtonShowReboot)
        Me.TabPageAll.Controls.Add(Me.ButtonShowSchedule)
        Me.TabPageAll.Controls.Add(Me.ButtonShowChat)
        Me.TabPageAll.ImageKey = "(none)"
        Me.TabPageAll.Location = New System.Drawing.Point(4, 39)
        Me.TabPageAll.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPageAll.Name = "TabPageAll"
        Me.TabPageAll.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPageAll.Size = New System.Drawing.Size(526, 383)
        Me.TabPageAll.TabIndex = 6
        Me.TabPageAll.Text = "Options"
        '
        'ButtonShowShareRegion
        '
        Me.ButtonShowShareRegion.Location = New System.Drawing.Point(38, 164)
        Me.ButtonShowShareRegion.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonShowShareRegion.Name = "ButtonShowShareRegion"
        Me.ButtonShowShareRegion.Size = New System.Drawing.Size(140, 32)
        Me.ButtonShowShareRegion.TabIndex = 113
        Me.ButtonShowShareRegion.Text = "Share Application"
        Me.ButtonShowShareRegion.UseVisualStyleBackColor = True
        '
        'ButtonShowHelp
        '
        Me.ButtonShowHelp.Location = New System.Drawing.Point(300, 105)
        Me.ButtonShowHelp.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonShowHelp.Name = "ButtonShowHelp"
        Me.ButtonShowHelp.Size = New System.Drawing.Size(140, 32)
        Me.ButtonShowHelp.TabIndex = 115
        Me.ButtonShowHelp.Text = "Debug Report"
        Me.ButtonShowHelp.UseVisualStyleBackColor = True
        '
        'ButtonShowSettings
        '
        Me.ButtonShowSettings.Location = New System.Drawing.Point(300, 46)
        Me.ButtonShowSettings.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonShowSettings.Name = "ButtonShowSettings"
        Me.ButtonShowSettings.Size = New System.Drawing.Size(140, 32)
        Me.ButtonShowSettings.TabIndex = 114
        Me.ButtonShowSettings.Text = "Settings"
        Me.ButtonShowSettings.UseVisualStyleBackColor = True
        '
        'ButtonShowReboot
        '
        Me.ButtonShowReboot.Location = New System.Drawing.Point(38, 105)
        Me.ButtonShowReboot.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonShowReboot.Name = "ButtonShowReboot"
        Me.ButtonShowReboot.Size = New System.Drawing.Size(140, 32)
        Me.ButtonShowReboot.TabIndex = 112
        Me.ButtonShowReboot.Text = "Service"
        Me.ButtonShowReboot.UseVisualStyleBackColor = True
        '
        'ButtonShowSchedule
        '
        Me.ButtonShowSchedule.Location = New System.Drawing.Point(300, 164)
        Me.ButtonShowSchedule.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonShowSchedule.Name = "ButtonShowSchedule"
        Me.ButtonShowSchedule.Size = New System.Drawing.Size(140, 32)
        Me.ButtonShowSchedule.TabIndex = 117
        Me.ButtonShowSchedule.Text = "Schedule"
        Me.ButtonShowSchedule.UseVisualStyleBackColor = True
        '
        'ButtonShowChat
        '
        Me.ButtonShowChat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonShowChat.Location = New System.Drawing.Point(38, 46)
        Me.ButtonShowChat.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonShowChat.Name = "ButtonShowChat"
        Me.ButtonShowChat.Size = New System.Drawing.Size(140, 32)
        Me.ButtonShowChat.TabIndex = 111
        Me.ButtonShowChat.Text = "Chat"
        Me.ButtonShowChat.UseVisualStyleBackColor = True
        '
        'TabPageShareApplication
        '
        Me.TabPageShareApplication.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPageShareApplication.Controls.Add(Me.SplitContainer2)
        Me.TabPageShareApplication.Location = New System.Drawing.Point(4, 39)
        Me.TabPageShareApplication.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageShareApplication.Name = "TabPageShareApplication"
        Me.TabPageShareApplication.Size = New System.Drawing.Size(526, 383)
        Me.TabPageShareApplication.TabIndex = 4
        Me.TabPageShareApplication.Text = "Sharing"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ButtonSharePrimary)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ButtonShareApplciation)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Panel2.Controls.Add(Me.ListBoxActiveWindows)
        Me.SplitContainer2.Size = New System.Drawing.Size(526, 383)
        Me.SplitContainer2.SplitterDistance = 44
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.ic_computer_0061b3_24dp_1x
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(165, 8)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 30)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'ButtonSharePrimary
        '
        Me.ButtonSharePrimary.Location = New System.Drawing.Point(366, 10)
        Me.ButtonSharePrimary.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonSharePrimary.Name = "ButtonSharePrimary"
        Me.ButtonSharePrimary.Size = New System.Drawing.Size(150, 30)
        Me.ButtonSharePrimary.TabIndex = 23
        Me.ButtonSharePrimary.Text = "Share Primary Screen"
        Me.ButtonSharePrimary.UseVisualStyleBackColor = True
        '
        'ButtonShareApplciation
        '
        Me.ButtonShareApplciation.Location = New System.Drawing.Point(2, 10)
        Me.ButtonShareApplciation.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonShareApplciation.Name = "ButtonShareApplciation"
        Me.ButtonShareApplciation.Size = New System.Drawing.Size(150, 30)
        Me.ButtonShareApplciation.TabIndex = 21
        Me.ButtonShareApplciation.Text = "Share Application"
        Me.ButtonShareApplciation.UseVisualStyleBackColor = True
        '
        'ListBoxActiveWindows
        '
        Me.ListBoxActiveWindows.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBoxActiveWindows.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxActiveWindows.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListBoxActiveWindows.FormattingEnabled = True
        Me.ListBoxActiveWindows.ItemHeight = 16
        Me.ListBoxActiveWindows.Location = New System.Drawing.Point(0, 0)
        Me.ListBoxActiveWindows.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ListBoxActiveWindows.Name = "ListBoxActiveWindows"
        Me.ListBoxActiveWindows.Size = New System.Drawing.Size(526, 338)
        Me.ListBoxActiveWindows.TabIndex = 2
        '
        'TabPageSchedule
        '
        Me.TabPageSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.TabPageSchedule.Controls.Add(Me.GroupBoxSchedule)
        Me.TabPageSchedule.Location = New System.Drawing.Point(4, 39)
        Me.TabPageSchedule.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPageSchedule.Name = "TabPageSchedule"
        Me.TabPageSchedule.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPageSchedule.Size = New System.Drawing.Size(526, 383)
        Me.TabPageSchedule.TabIndex = 3
        Me.TabPageSchedule.Text = "Schedule"
        '
        'GroupBoxSchedule
        '
        Me.GroupBoxSchedule.Controls.Add(Me.ButtonSchOutlook)
        Me.GroupBoxSchedule.Controls.Add(Me.ButtonInviteUsersWeb)
        Me.GroupBoxSchedule.Controls.Add(Me.ButtonStartScheduled)
        Me.GroupBoxSchedule.Controls.Add(Me.lblPassword)
        Me.GroupBoxSchedule.Controls.Add(Me.txtSchPassword)
        Me.GroupBoxSchedule.Controls.Add(Me.lblEmail)
        Me.GroupBoxSchedule.Controls.Add(Me.txtEmail)
        Me.GroupBoxSchedule.ForeColor = System.Drawing.Color.White
        Me.GroupBoxSchedule.Location = New System.Drawing.Point(76, 24)
        Me.GroupBoxSchedule.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBoxSchedule.Name = "GroupBoxSchedule"
        Me.GroupBoxSchedule.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBoxSchedule.Size = New System.Drawing.Size(366, 223)
        Me.GroupBoxSchedule.TabIndex = 31
        Me.GroupBoxSchedule.TabStop = False
        Me.GroupBoxSchedule.Text = "Scheduled Meeting"
        '
        'ButtonSchOutlook
        '
        Me.ButtonSchOutlook.ForeColor = System.Drawing.Color.Black
        Me.ButtonSchOutlook.Location = New System.Drawing.Point(100, 154)
        Me.ButtonSchOutlook.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonSchOutlook.Name = "ButtonSchOutlook"
        Me.ButtonSchOutlook.Size = New System.Drawing.Size(174, 30)
        Me.ButtonSchOutlook.TabIndex = 35
        Me.ButtonSchOutlook.Text = "Invite Users via Outlook"
        Me.ButtonSchOutlook.UseVisualStyleBackColor = True
        '
        'ButtonInviteUsersWeb
        '
        Me.ButtonInviteUsersWeb.ForeColor = System.Drawing.Color.Black
        Me.ButtonInviteUsersWeb.Location = New System.Drawing.Point(100, 114)
        Me.ButtonInviteUsersWeb.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonInviteUsersWeb.Name = "ButtonInviteUsersWeb"
        Me.ButtonInviteUsersWeb.Size = New System.Drawing.Size(174, 30)
        Me.ButtonInviteUsersWeb.TabIndex = 34
        Me.ButtonInviteUsersWeb.Text = "Invite Users via Web"
        Me.ButtonInviteUsersWeb.UseVisualStyleBackColor = True
        '
        'ButtonStartScheduled
        '
        Me.ButtonStartScheduled.ForeColor = System.Drawing.Color.Black
        Me.ButtonStartScheduled.Location = New System.Drawing.Point(100, 74)
        Me.ButtonStartScheduled.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonStartScheduled.Name = "ButtonStartScheduled"
        Me.ButtonStartScheduled.Size = New System.Drawing.Size(174, 30)
        Me.ButtonStartScheduled.TabIndex = 33
        Me.ButtonStartScheduled.Text = "Start Scheduled Meeting"
        Me.ButtonStartScheduled.UseVisualStyleBackColor = True
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(26, 44)
        Me.lblPassword.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(67, 16)
        Me.lblPassword.TabIndex = 33
        Me.lblPassword.Text = "Password"
        '
        'txtSchPassword
        '
        Me.txtSchPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchPassword.Location = New System.Drawing.Point(100, 37)
        Me.txtSchPassword.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtSchPassword.Name = "txtSchPassword"
        Me.txtSchPassword.Size = New System.Drawing.Size(174, 26)
        Me.txtSchPassword.TabIndex = 32
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(52, 32)
        Me.lblEmail.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(41, 16)
        Me.lblEmail.TabIndex = 31
        Me.lblEmail.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(100, 26)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(174, 26)
        Me.txtEmail.TabIndex = 30
        '
        'TabPageSettings
        '
        Me.TabPageSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPageSettings.Controls.Add(Me.Panel1)
        Me.TabPageSettings.Location = New System.Drawing.Point(4, 39)
        Me.TabPageSettings.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPageSettings.Name = "TabPageSettings"
        Me.TabPageSettings.Size = New System.Drawing.Size(526, 383)
        Me.TabPageSettings.TabIndex = 1
        Me.TabPageSettings.Text = "Settings"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.Panel1.Controls.Add(Me.PictureBoxCloseSettings)
        Me.Panel1.Controls.Add(Me.CheckBoxRemoteInput)
        Me.Panel1.Controls.Add(Me.CheckBoxFileTransfer)
        Me.Panel1.Controls.Add(Me.CheckBoxLocalInput)
        Me.Panel1.Controls.Add(Me.ButtonSaveSettings)
        Me.Panel1.Controls.Add(Me.CheckUseP2P)
        Me.Panel1.Controls.Add(Me.LabelP2PStatus)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.CheckUseHttp)
        Me.Panel1.Controls.Add(Me.CheckEnableProxy)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(526, 383)
        Me.Panel1.TabIndex = 74
        '
        'PictureBoxCloseSettings
        '
        Me.PictureBoxCloseSettings.Image = My.Resources.Resources.ic_check_circle_white_24dp_2x
        Me.PictureBoxCloseSettings.Location = New System.Drawing.Point(461, 13)
        Me.PictureBoxCloseSettings.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureBoxCloseSettings.Name = "PictureBoxCloseSettings"
        Me.PictureBoxCloseSettings.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxCloseSettings.TabIndex = 78
        Me.PictureBoxCloseSettings.TabStop = False
        '
        'CheckBoxRemoteInput
        '
        Me.CheckBoxRemoteInput.AutoCheck = False
        Me.CheckBoxRemoteInput.AutoSize = True
        Me.CheckBoxRemoteInput.Checked = True
        Me.CheckBoxRemoteInput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxRemoteInput.ForeColor = System.Drawing.Color.White
        Me.CheckBoxRemoteInput.Location = New System.Drawing.Point(18, 76)
        Me.CheckBoxRemoteInput.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckBoxRemoteInput.Name = "CheckBoxRemoteInput"
        Me.CheckBoxRemoteInput.Size = New System.Drawing.Size(289, 20)
        Me.CheckBoxRemoteInput.TabIndex = 77
        Me.CheckBoxRemoteInput.Text = "Allow Remote Users to Control my Computer"
        Me.CheckBoxRemoteInput.UseVisualStyleBackColor = True
        '
        'CheckBoxFileTransfer
        '
        Me.CheckBoxFileTransfer.AutoCheck = False
        Me.CheckBoxFileTransfer.AutoSize = True
        Me.CheckBoxFileTransfer.Checked = True
        Me.CheckBoxFileTransfer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxFileTransfer.ForeColor = System.Drawing.Color.White
        Me.CheckBoxFileTransfer.Location = New System.Drawing.Point(18, 102)
        Me.CheckBoxFileTransfer.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckBoxFileTransfer.Name = "CheckBoxFileTransfer"
        Me.CheckBoxFileTransfer.Size = New System.Drawing.Size(247, 20)
        Me.CheckBoxFileTransfer.TabIndex = 76
        Me.CheckBoxFileTransfer.Text = "Allow Remote Users to Transfer Files"
        Me.CheckBoxFileTransfer.UseVisualStyleBackColor = True
        '
        'CheckBoxLocalInput
        '
        Me.CheckBoxLocalInput.AutoCheck = False
        Me.CheckBoxLocalInput.AutoSize = True
        Me.CheckBoxLocalInput.Checked = True
        Me.CheckBoxLocalInput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxLocalInput.ForeColor = System.Drawing.Color.White
        Me.CheckBoxLocalInput.Location = New System.Drawing.Point(18, 50)
        Me.CheckBoxLocalInput.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckBoxLocalInput.Name = "CheckBoxLocalInput"
        Me.CheckBoxLocalInput.Size = New System.Drawing.Size(336, 20)
        Me.CheckBoxLocalInput.TabIndex = 75
        Me.CheckBoxLocalInput.Text = "Enable Local Mouse and Keyboard during Sessions"
        Me.CheckBoxLocalInput.UseVisualStyleBackColor = True
        '
        'ButtonSaveSettings
        '
        Me.ButtonSaveSettings.Location = New System.Drawing.Point(430, 354)
        Me.ButtonSaveSettings.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonSaveSettings.Name = "ButtonSaveSettings"
        Me.ButtonSaveSettings.Size = New System.Drawing.Size(64, 30)
        Me.ButtonSaveSettings.TabIndex = 74
        Me.ButtonSaveSettings.Text = "Save"
        Me.ButtonSaveSettings.UseVisualStyleBackColor = True
        Me.ButtonSaveSettings.Visible = False
        '
        'CheckUseP2P
        '
        Me.CheckUseP2P.AutoSize = True
        Me.CheckUseP2P.ForeColor = System.Drawing.Color.White
        Me.CheckUseP2P.Location = New System.Drawing.Point(18, 24)
        Me.CheckUseP2P.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckUseP2P.Name = "CheckUseP2P"
        Me.CheckUseP2P.Size = New System.Drawing.Size(187, 20)
        Me.CheckUseP2P.TabIndex = 71
        Me.CheckUseP2P.Text = "Enable P2P when Possible"
        Me.CheckUseP2P.UseVisualStyleBackColor = True
        '
        'LabelP2PStatus
        '
        Me.LabelP2PStatus.AutoSize = True
        Me.LabelP2PStatus.ForeColor = System.Drawing.Color.White
        Me.LabelP2PStatus.Location = New System.Drawing.Point(218, 25)
        Me.LabelP2PStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelP2PStatus.Name = "LabelP2PStatus"
        Me.LabelP2PStatus.Size = New System.Drawing.Size(0, 16)
        Me.LabelP2PStatus.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckUseSocks)
        Me.GroupBox1.Controls.Add(Me.OptionAuth1)
        Me.GroupBox1.Controls.Add(Me.OptionAuth)
        Me.GroupBox1.Controls.Add(Me.LabelAuth)
        Me.GroupBox1.Controls.Add(Me.LabelPassword)
        Me.GroupBox1.Controls.Add(Me.TextProxyUsername)
        Me.GroupBox1.Controls.Add(Me.TextProxyPass)
        Me.GroupBox1.Controls.Add(Me.LabelUserName)
        Me.GroupBox1.Controls.Add(Me.TextProxyPort)
        Me.GroupBox1.Controls.Add(Me.LabelPort)
        Me.GroupBox1.Controls.Add(Me.TextProxyServer)
        Me.GroupBox1.Controls.Add(Me.LabelServer)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(18, 180)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(474, 120)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'CheckUseSocks
        '
        Me.CheckUseSocks.AutoSize = True
        Me.CheckUseSocks.Location = New System.Drawing.Point(278, 96)
        Me.CheckUseSocks.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckUseSocks.Name = "CheckUseSocks"
        Me.CheckUseSocks.Size = New System.Drawing.Size(99, 20)
        Me.CheckUseSocks.TabIndex = 80
        Me.CheckUseSocks.Text = "Use SOCKS"
        Me.CheckUseSocks.UseVisualStyleBackColor = True
        '
        'OptionAuth1
        '
        Me.OptionAuth1.AutoSize = True
        Me.OptionAuth1.Location = New System.Drawing.Point(344, 20)
        Me.OptionAuth1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.OptionAuth1.Name = "OptionAuth1"
        Me.OptionAuth1.Size = New System.Drawing.Size(59, 20)
        Me.OptionAuth1.TabIndex = 77
        Me.OptionAuth1.TabStop = True
        Me.OptionAuth1.Text = "Basic"
        Me.OptionAuth1.UseVisualStyleBackColor = True
        '
        'OptionAuth
        '
        Me.OptionAuth.AutoSize = True
        Me.OptionAuth.Checked = True
        Me.OptionAuth.Location = New System.Drawing.Point(276, 21)
        Me.OptionAuth.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.OptionAuth.Name = "OptionAuth"
        Me.OptionAuth.Size = New System.Drawing.Size(58, 20)
        Me.OptionAuth.TabIndex = 76
        Me.OptionAuth.TabStop = True
        Me.OptionAuth.Text = "None"
        Me.OptionAuth.UseVisualStyleBackColor = True
        '
        'LabelAuth
        '
        Me.LabelAuth.AutoSize = True
        Me.LabelAuth.Location = New System.Drawing.Point(184, 22)
        Me.LabelAuth.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelAuth.Name = "LabelAuth"
        Me.LabelAuth.Size = New System.Drawing.Size(90, 16)
        Me.LabelAuth.TabIndex = 8
        Me.LabelAuth.Text = "Authentication"
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(206, 69)
        Me.LabelPassword.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(67, 16)
        Me.LabelPassword.TabIndex = 7
        Me.LabelPassword.Text = "Password"
        '
        'TextProxyUsername
        '
        Me.TextProxyUsername.Location = New System.Drawing.Point(276, 43)
        Me.TextProxyUsername.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextProxyUsername.Name = "TextProxyUsername"
        Me.TextProxyUsername.Size = New System.Drawing.Size(128, 22)
        Me.TextProxyUsername.TabIndex = 78
        '
        'TextProxyPass
        '
        Me.TextProxyPass.Location = New System.Drawing.Point(276, 69)
        Me.TextProxyPass.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextProxyPass.Name = "TextProxyPass"
        Me.TextProxyPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextProxyPass.Size = New System.Drawing.Size(128, 22)
        Me.TextProxyPass.TabIndex = 79
        '
        'LabelUserName
        '
        Me.LabelUserName.AutoSize = True
        Me.LabelUserName.Location = New System.Drawing.Point(204, 44)
        Me.LabelUserName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelUserName.Name = "LabelUserName"
        Me.LabelUserName.Size = New System.Drawing.Size(70, 16)
        Me.LabelUserName.TabIndex = 4
        Me.LabelUserName.Text = "Username"
        '
        'TextProxyPort
        '
        Me.TextProxyPort.Location = New System.Drawing.Point(50, 43)
        Me.TextProxyPort.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextProxyPort.Name = "TextProxyPort"
        Me.TextProxyPort.Size = New System.Drawing.Size(112, 22)
        Me.TextProxyPort.TabIndex = 75
        '
        'LabelPort
        '
        Me.LabelPort.AutoSize = True
        Me.LabelPort.Location = New System.Drawing.Point(18, 43)
        Me.LabelPort.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelPort.Name = "LabelPort"
        Me.LabelPort.Size = New System.Drawing.Size(31, 16)
        Me.LabelPort.TabIndex = 2
        Me.LabelPort.Text = "Port"
        '
        'TextProxyServer
        '
        Me.TextProxyServer.Location = New System.Drawing.Point(50, 20)
        Me.TextProxyServer.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextProxyServer.Name = "TextProxyServer"
        Me.TextProxyServer.Size = New System.Drawing.Size(112, 22)
        Me.TextProxyServer.TabIndex = 74
        '
        'LabelServer
        '
        Me.LabelServer.AutoSize = True
        Me.LabelServer.Location = New System.Drawing.Point(2, 21)
        Me.LabelServer.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelServer.Name = "LabelServer"
        Me.LabelServer.Size = New System.Drawing.Size(47, 16)
        Me.LabelServer.TabIndex = 0
        Me.LabelServer.Text = "Server"
        '
        'CheckUseHttp
        '
        Me.CheckUseHttp.AutoSize = True
        Me.CheckUseHttp.ForeColor = System.Drawing.Color.White
        Me.CheckUseHttp.Location = New System.Drawing.Point(18, 128)
        Me.CheckUseHttp.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckUseHttp.Name = "CheckUseHttp"
        Me.CheckUseHttp.Size = New System.Drawing.Size(244, 20)
        Me.CheckUseHttp.TabIndex = 72
        Me.CheckUseHttp.Text = "Use HTTP (For Restrictive Firewalls)"
        Me.CheckUseHttp.UseVisualStyleBackColor = True
        Me.CheckUseHttp.Visible = False
        '
        'CheckEnableProxy
        '
        Me.CheckEnableProxy.AutoSize = True
        Me.CheckEnableProxy.ForeColor = System.Drawing.Color.White
        Me.CheckEnableProxy.Location = New System.Drawing.Point(18, 154)
        Me.CheckEnableProxy.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CheckEnableProxy.Name = "CheckEnableProxy"
        Me.CheckEnableProxy.Size = New System.Drawing.Size(171, 20)
        Me.CheckEnableProxy.TabIndex = 73
        Me.CheckEnableProxy.Text = "Use HTTP Proxy Server"
        Me.CheckEnableProxy.UseVisualStyleBackColor = True
        Me.CheckEnableProxy.Visible = False
        '
        'TabPageDebug
        '
        Me.TabPageDebug.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPageDebug.Controls.Add(Me.SplitContainer3)
        Me.TabPageDebug.Location = New System.Drawing.Point(4, 39)
        Me.TabPageDebug.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPageDebug.Name = "TabPageDebug"
        Me.TabPageDebug.Size = New System.Drawing.Size(526, 383)
        Me.TabPageDebug.TabIndex = 2
        Me.TabPageDebug.Text = "Debug"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.SplitContainer3.Panel1.Controls.Add(Me.ButtonMonitor)
        Me.SplitContainer3.Panel1.Controls.Add(Me.TextBoxDebugEmail)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ButtonDebugReport)
        Me.SplitContainer3.Panel1.Controls.Add(Me.ButtonUpdates)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TextBoxDebug)
        Me.SplitContainer3.Size = New System.Drawing.Size(526, 383)
        Me.SplitContainer3.SplitterDistance = 44
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 19
        '
        'ButtonMonitor
        '
        Me.ButtonMonitor.Location = New System.Drawing.Point(276, 7)
        Me.ButtonMonitor.Name = "ButtonMonitor"
        Me.ButtonMonitor.Size = New System.Drawing.Size(86, 30)
        Me.ButtonMonitor.TabIndex = 21
        Me.ButtonMonitor.Text = "Monitor"
        Me.ButtonMonitor.UseVisualStyleBackColor = True
        '
        'TextBoxDebugEmail
        '
        Me.TextBoxDebugEmail.Location = New System.Drawing.Point(8, 11)
        Me.TextBoxDebugEmail.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBoxDebugEmail.Name = "TextBoxDebugEmail"
        Me.TextBoxDebugEmail.Size = New System.Drawing.Size(119, 22)
        Me.TextBoxDebugEmail.TabIndex = 18
        Me.TextBoxDebugEmail.Text = "Your Email"
        '
        'ButtonDebugReport
        '
        Me.ButtonDebugReport.Location = New System.Drawing.Point(131, 7)
        Me.ButtonDebugReport.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonDebugReport.Name = "ButtonDebugReport"
        Me.ButtonDebugReport.Size = New System.Drawing.Size(140, 30)
        Me.ButtonDebugReport.TabIndex = 19
        Me.ButtonDebugReport.Text = "Send Debug Report"
        Me.ButtonDebugReport.UseVisualStyleBackColor = True
        '
        'ButtonUpdates
        '
        Me.ButtonUpdates.Location = New System.Drawing.Point(367, 7)
        Me.ButtonUpdates.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonUpdates.Name = "ButtonUpdates"
        Me.ButtonUpdates.Size = New System.Drawing.Size(150, 30)
        Me.ButtonUpdates.TabIndex = 20
        Me.ButtonUpdates.Text = "Updates"
        Me.ButtonUpdates.UseVisualStyleBackColor = True
        '
        'TextBoxDebug
        '
        Me.TextBoxDebug.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxDebug.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxDebug.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBoxDebug.Multiline = True
        Me.TextBoxDebug.Name = "TextBoxDebug"
        Me.TextBoxDebug.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDebug.Size = New System.Drawing.Size(526, 338)
        Me.TextBoxDebug.TabIndex = 21
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "web-conference-computer26.jpg")
        Me.ImageList1.Images.SetKeyName(1, "settings48.jpg")
        Me.ImageList1.Images.SetKeyName(2, "computer2.png")
        Me.ImageList1.Images.SetKeyName(3, "ic_computer_0061b3_24dp_2x.png")
        Me.ImageList1.Images.SetKeyName(4, "ic_settings_0061b3_24dp_2x.png")
        '
        'ContextMenuStripTabOptions
        '
        Me.ContextMenuStripTabOptions.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStripTabOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem1, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7})
        Me.ContextMenuStripTabOptions.Name = "ContextMenuStripTabOptions"
        Me.ContextMenuStripTabOptions.Size = New System.Drawing.Size(169, 158)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem2.Text = "Chat"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem3.Text = "Shared Folder"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem4.Text = "Share File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem1.Text = "Record"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem5.Text = "Share Screen Shot"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem6.Text = "Settings"
        Me.ToolStripMenuItem6.Visible = False
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem7.Text = "Debug report"
        '
        'TextViewPassword
        '
        Me.TextViewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextViewPassword.ForeColor = System.Drawing.Color.Gray
        Me.TextViewPassword.Location = New System.Drawing.Point(702, 87)
        Me.TextViewPassword.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextViewPassword.Name = "TextViewPassword"
        Me.TextViewPassword.Size = New System.Drawing.Size(94, 26)
        Me.TextViewPassword.TabIndex = 20
        Me.TextViewPassword.Text = "Password"
        Me.TextViewPassword.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 20
        Me.ToolTip1.ShowAlways = True
        '
        'ButtonIxleVik
        '
        Me.ButtonIxleVik.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonIxleVik.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonIxleVik.FlatAppearance.BorderSize = 0
        Me.ButtonIxleVik.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonIxleVik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonIxleVik.ForeColor = System.Drawing.Color.White
        Me.ButtonIxleVik.Image = My.Resources.Resources.play40
        Me.ButtonIxleVik.Location = New System.Drawing.Point(0, 61)
        Me.ButtonIxleVik.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonIxleVik.Name = "ButtonIxleVik"
        Me.ButtonIxleVik.Size = New System.Drawing.Size(150, 80)
        Me.ButtonIxleVik.TabIndex = 1
        Me.ButtonIxleVik.Text = "IxleVik   "
        Me.ButtonIxleVik.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ButtonIxleVik, "Start Screen Sharing. Giving Full Control will other users to control your mouse " &
        "and access your files.")
        Me.ButtonIxleVik.UseVisualStyleBackColor = False
        '
        'ContextMenuStripShowMore
        '
        Me.ContextMenuStripShowMore.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStripShowMore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemFullControl, Me.ToolStripMenuItemShowApp, Me.ToolStripMenuItemScheduled, Me.ToolStripMenuItemInstallReboot})
        Me.ContextMenuStripShowMore.Name = "ContextMenuStripShowMore"
        Me.ContextMenuStripShowMore.Size = New System.Drawing.Size(288, 92)
        '
        'ToolStripMenuItemFullControl
        '
        Me.ToolStripMenuItemFullControl.Checked = True
        Me.ToolStripMenuItemFullControl.CheckOnClick = True
        Me.ToolStripMenuItemFullControl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItemFullControl.Name = "ToolStripMenuItemFullControl"
        Me.ToolStripMenuItemFullControl.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItemFullControl.Text = "Full Control"
        '
        'ToolStripMenuItemShowApp
        '
        Me.ToolStripMenuItemShowApp.Name = "ToolStripMenuItemShowApp"
        Me.ToolStripMenuItemShowApp.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItemShowApp.Text = "Share Application..."
        '
        'ToolStripMenuItemScheduled
        '
        Me.ToolStripMenuItemScheduled.Name = "ToolStripMenuItemScheduled"
        Me.ToolStripMenuItemScheduled.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItemScheduled.Text = "IxleVik (Scheduled)"
        '
        'ToolStripMenuItemInstallReboot
        '
        Me.ToolStripMenuItemInstallReboot.Name = "ToolStripMenuItemInstallReboot"
        Me.ToolStripMenuItemInstallReboot.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItemInstallReboot.Text = "Install as Service  (Reconnect on Reboot)"
        '
        'TimerSecs
        '
        Me.TimerSecs.Enabled = True
        Me.TimerSecs.Interval = 1000
        '
        'TimerHostCheck
        '
        Me.TimerHostCheck.Interval = 2000
        '
        'PanelUnlock
        '
        Me.PanelUnlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.PanelUnlock.Controls.Add(Me.LabelAppUnlock)
        Me.PanelUnlock.Controls.Add(Me.TextBoxUnlockApp)
        Me.PanelUnlock.Controls.Add(Me.ButtonUnlock)
        Me.PanelUnlock.Location = New System.Drawing.Point(538, 162)
        Me.PanelUnlock.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelUnlock.Name = "PanelUnlock"
        Me.PanelUnlock.Size = New System.Drawing.Size(526, 91)
        Me.PanelUnlock.TabIndex = 26
        Me.PanelUnlock.Visible = False
        '
        'LabelAppUnlock
        '
        Me.LabelAppUnlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.LabelAppUnlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAppUnlock.ForeColor = System.Drawing.Color.White
        Me.LabelAppUnlock.Location = New System.Drawing.Point(26, 24)
        Me.LabelAppUnlock.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelAppUnlock.Name = "LabelAppUnlock"
        Me.LabelAppUnlock.Size = New System.Drawing.Size(246, 24)
        Me.LabelAppUnlock.TabIndex = 28
        Me.LabelAppUnlock.Text = "Application is Locked"
        Me.LabelAppUnlock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxUnlockApp
        '
        Me.TextBoxUnlockApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxUnlockApp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxUnlockApp.Location = New System.Drawing.Point(294, 23)
        Me.TextBoxUnlockApp.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBoxUnlockApp.Name = "TextBoxUnlockApp"
        Me.TextBoxUnlockApp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxUnlockApp.Size = New System.Drawing.Size(186, 26)
        Me.TextBoxUnlockApp.TabIndex = 26
        '
        'ButtonUnlock
        '
        Me.ButtonUnlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonUnlock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonUnlock.FlatAppearance.BorderSize = 0
        Me.ButtonUnlock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUnlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUnlock.ForeColor = System.Drawing.Color.White
        Me.ButtonUnlock.Image = My.Resources.Resources.play_orange40
        Me.ButtonUnlock.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.ButtonUnlock.Location = New System.Drawing.Point(274, 0)
        Me.ButtonUnlock.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonUnlock.Name = "ButtonUnlock"
        Me.ButtonUnlock.Size = New System.Drawing.Size(250, 75)
        Me.ButtonUnlock.TabIndex = 27
        Me.ButtonUnlock.Text = "Enter Password to Unlock Application"
        Me.ButtonUnlock.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.ButtonUnlock.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonUnlock.UseVisualStyleBackColor = False
        '
        'ContextMenuStripViewSettings
        '
        Me.ContextMenuStripViewSettings.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStripViewSettings.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewPCQualityBetter, Me.ViewPCQualityBest, Me.ViewServicePCRebootReconnectToolStripMenuItem})
        Me.ContextMenuStripViewSettings.Name = "ContextMenuStripViewSettings"
        Me.ContextMenuStripViewSettings.Size = New System.Drawing.Size(243, 70)
        '
        'ViewPCQualityBetter
        '
        Me.ViewPCQualityBetter.CheckOnClick = True
        Me.ViewPCQualityBetter.Name = "ViewPCQualityBetter"
        Me.ViewPCQualityBetter.Size = New System.Drawing.Size(242, 22)
        Me.ViewPCQualityBetter.Text = "View PC (Quality Better)"
        '
        'ViewPCQualityBest
        '
        Me.ViewPCQualityBest.CheckOnClick = True
        Me.ViewPCQualityBest.Name = "ViewPCQualityBest"
        Me.ViewPCQualityBest.Size = New System.Drawing.Size(242, 22)
        Me.ViewPCQualityBest.Text = "View PC (Quality Best Slow)"
        '
        'ViewServicePCRebootReconnectToolStripMenuItem
        '
        Me.ViewServicePCRebootReconnectToolStripMenuItem.Name = "ViewServicePCRebootReconnectToolStripMenuItem"
        Me.ViewServicePCRebootReconnectToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ViewServicePCRebootReconnectToolStripMenuItem.Text = "View PC (Reconnect on Reboot)"
        '
        'LabelUserCount
        '
        Me.LabelUserCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.LabelUserCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUserCount.ForeColor = System.Drawing.Color.White
        Me.LabelUserCount.Location = New System.Drawing.Point(570, 110)
        Me.LabelUserCount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelUserCount.Name = "LabelUserCount"
        Me.LabelUserCount.Size = New System.Drawing.Size(74, 26)
        Me.LabelUserCount.TabIndex = 29
        Me.LabelUserCount.Text = "Viewers 0"
        Me.LabelUserCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelUserCount.Visible = False
        '
        'ContextMenuStripOptions
        '
        Me.ContextMenuStripOptions.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStripOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommentToolStripMenuItem, Me.FolderToolStripMenuItem, Me.ShareWebControlToolStripMenuItem, Me.ToolStripMenuItemOptShareFile, Me.ScreenShotToolStripMenuItem1, Me.AnnotationDrawOnScreenToolStripMenuItem, Me.RecordToolStripMenuItem, Me.ToolStripSeparator1, Me.MakeMePresenterToolStripMenuItem, Me.ViewNewPresenterToolStripMenuItem, Me.ToolStripMenuItemSwitch, Me.ChatToolStripMenuItem, Me.InstallServiceToolStripMenuItem, Me.ViewServicePCToolStripMenuItem, Me.ToolStripMenuItemDesktopMode, Me.ShareApplicationToolStripMenuItem, Me.ScheduleToolStripMenuItem1, Me.ToolStripSeparator2, Me.SettingsToolStripMenuItem, Me.DebugReportToolStripMenuItem, Me.SystemTrayToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.ContextMenuStripOptions.Name = "ContextMenuStripOptions"
        Me.ContextMenuStripOptions.Size = New System.Drawing.Size(288, 440)
        '
        'CommentToolStripMenuItem
        '
        Me.CommentToolStripMenuItem.Name = "CommentToolStripMenuItem"
        Me.CommentToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.CommentToolStripMenuItem.Text = "Comment"
        Me.CommentToolStripMenuItem.Visible = False
        '
        'FolderToolStripMenuItem
        '
        Me.FolderToolStripMenuItem.Name = "FolderToolStripMenuItem"
        Me.FolderToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.FolderToolStripMenuItem.Text = "Files"
        Me.FolderToolStripMenuItem.Visible = False
        '
        'ShareWebControlToolStripMenuItem
        '
        Me.ShareWebControlToolStripMenuItem.Name = "ShareWebControlToolStripMenuItem"
        Me.ShareWebControlToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ShareWebControlToolStripMenuItem.Text = "Share Web Control"
        Me.ShareWebControlToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItemOptShareFile
        '
        Me.ToolStripMenuItemOptShareFile.Name = "ToolStripMenuItemOptShareFile"
        Me.ToolStripMenuItemOptShareFile.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItemOptShareFile.Text = "Share File"
        '
        'ScreenShotToolStripMenuItem1
        '
        Me.ScreenShotToolStripMenuItem1.Name = "ScreenShotToolStripMenuItem1"
        Me.ScreenShotToolStripMenuItem1.Size = New System.Drawing.Size(287, 22)
        Me.ScreenShotToolStripMenuItem1.Text = "Share Screen Shot"
        '
        'AnnotationDrawOnScreenToolStripMenuItem
        '
        Me.AnnotationDrawOnScreenToolStripMenuItem.Name = "AnnotationDrawOnScreenToolStripMenuItem"
        Me.AnnotationDrawOnScreenToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.AnnotationDrawOnScreenToolStripMenuItem.Text = "Annotation: Draw on Screen"
        '
        'RecordToolStripMenuItem
        '
        Me.RecordToolStripMenuItem.Name = "RecordToolStripMenuItem"
        Me.RecordToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RecordToolStripMenuItem.Text = "Record"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(284, 6)
        '
        'MakeMePresenterToolStripMenuItem
        '
        Me.MakeMePresenterToolStripMenuItem.Name = "MakeMePresenterToolStripMenuItem"
        Me.MakeMePresenterToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.MakeMePresenterToolStripMenuItem.Text = "Make Me Presenter"
        '
        'ViewNewPresenterToolStripMenuItem
        '
        Me.ViewNewPresenterToolStripMenuItem.Name = "ViewNewPresenterToolStripMenuItem"
        Me.ViewNewPresenterToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ViewNewPresenterToolStripMenuItem.Text = "View New Presenter"
        '
        'ToolStripMenuItemSwitch
        '
        Me.ToolStripMenuItemSwitch.Name = "ToolStripMenuItemSwitch"
        Me.ToolStripMenuItemSwitch.Size = New System.Drawing.Size(284, 6)
        '
        'ChatToolStripMenuItem
        '
        Me.ChatToolStripMenuItem.Name = "ChatToolStripMenuItem"
        Me.ChatToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ChatToolStripMenuItem.Text = "Chat"
        Me.ChatToolStripMenuItem.Visible = False
        '
        'InstallServiceToolStripMenuItem
        '
        Me.InstallServiceToolStripMenuItem.Name = "InstallServiceToolStripMenuItem"
        Me.InstallServiceToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.InstallServiceToolStripMenuItem.Text = "Install as Service  (Reconnect on Reboot)"
        '
        'ViewServicePCToolStripMenuItem
        '
        Me.ViewServicePCToolStripMenuItem.Name = "ViewServicePCToolStripMenuItem"
        Me.ViewServicePCToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ViewServicePCToolStripMenuItem.Text = "View PC (Reconnect on Reboot)"
        '
        'ToolStripMenuItemDesktopMode
        '
        Me.ToolStripMenuItemDesktopMode.Name = "ToolStripMenuItemDesktopMode"
        Me.ToolStripMenuItemDesktopMode.Size = New System.Drawing.Size(287, 22)
        Me.ToolStripMenuItemDesktopMode.Text = "Run in Desktop Mode"
        Me.ToolStripMenuItemDesktopMode.Visible = False
        '
        'ShareApplicationToolStripMenuItem
        '
        Me.ShareApplicationToolStripMenuItem.Name = "ShareApplicationToolStripMenuItem"
        Me.ShareApplicationToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ShareApplicationToolStripMenuItem.Text = "Share Application"
        '
        'ScheduleToolStripMenuItem1
        '
        Me.ScheduleToolStripMenuItem1.Name = "ScheduleToolStripMenuItem1"
        Me.ScheduleToolStripMenuItem1.Size = New System.Drawing.Size(287, 22)
        Me.ScheduleToolStripMenuItem1.Text = "Schedule"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(284, 6)
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'DebugReportToolStripMenuItem
        '
        Me.DebugReportToolStripMenuItem.Name = "DebugReportToolStripMenuItem"
        Me.DebugReportToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.DebugReportToolStripMenuItem.Text = "Debug Report"
        '
        'SystemTrayToolStripMenuItem
        '
        Me.SystemTrayToolStripMenuItem.Name = "SystemTrayToolStripMenuItem"
        Me.SystemTrayToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.SystemTrayToolStripMenuItem.Text = "System Tray"
        Me.SystemTrayToolStripMenuItem.Visible = False
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckUpdatesToolStripMenuItem, Me.ReportProblemsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'CheckUpdatesToolStripMenuItem
        '
        Me.CheckUpdatesToolStripMenuItem.Name = "CheckUpdatesToolStripMenuItem"
        Me.CheckUpdatesToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CheckUpdatesToolStripMenuItem.Text = "Check Updates"
        '
        'ReportProblemsToolStripMenuItem
        '
        Me.ReportProblemsToolStripMenuItem.Name = "ReportProblemsToolStripMenuItem"
        Me.ReportProblemsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ReportProblemsToolStripMenuItem.Text = "Report Problems"
        '
        'ShareFileToolStripMenuItem
        '
        Me.ShareFileToolStripMenuItem.Name = "ShareFileToolStripMenuItem"
        Me.ShareFileToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ShareFileToolStripMenuItem.Text = "Share File"
        '
        'ContextMenuStripFile
        '
        Me.ContextMenuStripFile.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStripFile.Name = "ContextMenuStripFile"
        Me.ContextMenuStripFile.Size = New System.Drawing.Size(61, 4)
        '
        'PanelGrayColor
        '
        Me.PanelGrayColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.PanelGrayColor.Location = New System.Drawing.Point(546, 275)
        Me.PanelGrayColor.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelGrayColor.Name = "PanelGrayColor"
        Me.PanelGrayColor.Size = New System.Drawing.Size(174, 75)
        Me.PanelGrayColor.TabIndex = 30
        Me.PanelGrayColor.Visible = False
        '
        'SplitContainerEULA
        '
        Me.SplitContainerEULA.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerEULA.IsSplitterFixed = True
        Me.SplitContainerEULA.Location = New System.Drawing.Point(538, 380)
        Me.SplitContainerEULA.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SplitContainerEULA.Name = "SplitContainerEULA"
        Me.SplitContainerEULA.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerEULA.Panel1
        '
        Me.SplitContainerEULA.Panel1.Controls.Add(Me.WebBrowserEULA)
        '
        'SplitContainerEULA.Panel2
        '
        Me.SplitContainerEULA.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.SplitContainerEULA.Panel2.Controls.Add(Me.EulaCancel)
        Me.SplitContainerEULA.Panel2.Controls.Add(Me.EulaOK)
        Me.SplitContainerEULA.Size = New System.Drawing.Size(526, 146)
        Me.SplitContainerEULA.SplitterDistance = 92
        Me.SplitContainerEULA.TabIndex = 33
        Me.SplitContainerEULA.Visible = False
        '
        'WebBrowserEULA
        '
        Me.WebBrowserEULA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserEULA.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowserEULA.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.WebBrowserEULA.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserEULA.Name = "WebBrowserEULA"
        Me.WebBrowserEULA.Size = New System.Drawing.Size(526, 92)
        Me.WebBrowserEULA.TabIndex = 0
        '
        'EulaCancel
        '
        Me.EulaCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EulaCancel.Location = New System.Drawing.Point(722, 6)
        Me.EulaCancel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.EulaCancel.Name = "EulaCancel"
        Me.EulaCancel.Size = New System.Drawing.Size(114, 27)
        Me.EulaCancel.TabIndex = 1
        Me.EulaCancel.Text = "Decline"
        Me.EulaCancel.UseVisualStyleBackColor = True
        '
        'EulaOK
        '
        Me.EulaOK.Location = New System.Drawing.Point(66, 6)
        Me.EulaOK.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.EulaOK.Name = "EulaOK"
        Me.EulaOK.Size = New System.Drawing.Size(116, 27)
        Me.EulaOK.TabIndex = 0
        Me.EulaOK.Text = "Accept"
        Me.EulaOK.UseVisualStyleBackColor = True
        '
        'ContextMenuStripSharePassword
        '
        Me.ContextMenuStripSharePassword.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStripSharePassword.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyShareLinkToClipboardToolStripMenuItem, Me.ShareLinkEmailToolStripMenuItem})
        Me.ContextMenuStripSharePassword.Name = "ContextMenuStripSharePassword"
        Me.ContextMenuStripSharePassword.Size = New System.Drawing.Size(232, 48)
        '
        'CopyShareLinkToClipboardToolStripMenuItem
        '
        Me.CopyShareLinkToClipboardToolStripMenuItem.Name = "CopyShareLinkToClipboardToolStripMenuItem"
        Me.CopyShareLinkToClipboardToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.CopyShareLinkToClipboardToolStripMenuItem.Text = "Share Link: Copy to Clipboard"
        '
        'ShareLinkEmailToolStripMenuItem
        '
        Me.ShareLinkEmailToolStripMenuItem.Name = "ShareLinkEmailToolStripMenuItem"
        Me.ShareLinkEmailToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ShareLinkEmailToolStripMenuItem.Text = "Share Link: Email"
        '
        'WebBrowserFreeFooter
        '
        Me.WebBrowserFreeFooter.Location = New System.Drawing.Point(538, 533)
        Me.WebBrowserFreeFooter.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.WebBrowserFreeFooter.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserFreeFooter.Name = "WebBrowserFreeFooter"
        Me.WebBrowserFreeFooter.ScriptErrorsSuppressed = True
        Me.WebBrowserFreeFooter.Size = New System.Drawing.Size(242, 47)
        Me.WebBrowserFreeFooter.TabIndex = 0
        '
        'PanelGrayColor2
        '
        Me.PanelGrayColor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.PanelGrayColor2.Location = New System.Drawing.Point(568, 380)
        Me.PanelGrayColor2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PanelGrayColor2.Name = "PanelGrayColor2"
        Me.PanelGrayColor2.Size = New System.Drawing.Size(174, 75)
        Me.PanelGrayColor2.TabIndex = 34
        Me.PanelGrayColor2.Visible = False
        '
        'PictureBoxViewSettings
        '
        Me.PictureBoxViewSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.PictureBoxViewSettings.BackgroundImage = My.Resources.Resources.ic_settings_white_24dp_1x1
        Me.PictureBoxViewSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxViewSettings.Location = New System.Drawing.Point(694, 117)
        Me.PictureBoxViewSettings.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureBoxViewSettings.Name = "PictureBoxViewSettings"
        Me.PictureBoxViewSettings.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxViewSettings.TabIndex = 28
        Me.PictureBoxViewSettings.TabStop = False
        Me.PictureBoxViewSettings.Visible = False
        '
        'ButtonViewPC
        '
        Me.ButtonViewPC.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonViewPC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonViewPC.FlatAppearance.BorderSize = 0
        Me.ButtonViewPC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonViewPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonViewPC.ForeColor = System.Drawing.Color.White
        Me.ButtonViewPC.Image = My.Resources.Resources.play_orange40
        Me.ButtonViewPC.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonViewPC.Location = New System.Drawing.Point(694, 61)
        Me.ButtonViewPC.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonViewPC.Name = "ButtonViewPC"
        Me.ButtonViewPC.Size = New System.Drawing.Size(150, 80)
        Me.ButtonViewPC.TabIndex = 2
        Me.ButtonViewPC.Text = "View PC"
        Me.ButtonViewPC.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonViewPC.UseVisualStyleBackColor = False
        Me.ButtonViewPC.Visible = False
        '
        'PictureBoxShowMore
        '
        Me.PictureBoxShowMore.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.PictureBoxShowMore.BackgroundImage = My.Resources.Resources.ic_settings_white_24dp_1x
        Me.PictureBoxShowMore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBoxShowMore.Location = New System.Drawing.Point(126, 117)
        Me.PictureBoxShowMore.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureBoxShowMore.Name = "PictureBoxShowMore"
        Me.PictureBoxShowMore.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxShowMore.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxShowMore.TabIndex = 22
        Me.PictureBoxShowMore.TabStop = False
        '
        'ButtonOptions
        '
        Me.ButtonOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonOptions.BackgroundImage = My.Resources.Resources.ic_settings_white_24dp_2x
        Me.ButtonOptions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonOptions.FlatAppearance.BorderSize = 0
        Me.ButtonOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOptions.ForeColor = System.Drawing.Color.White
        Me.ButtonOptions.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonOptions.Location = New System.Drawing.Point(456, 61)
        Me.ButtonOptions.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonOptions.Name = "ButtonOptions"
        Me.ButtonOptions.Size = New System.Drawing.Size(74, 80)
        Me.ButtonOptions.TabIndex = 6
        Me.ButtonOptions.Text = "Options"
        Me.ButtonOptions.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonOptions.UseVisualStyleBackColor = False
        '
        'ButtonFolder
        '
        Me.ButtonFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonFolder.BackgroundImage = My.Resources.Resources.files
        Me.ButtonFolder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonFolder.FlatAppearance.BorderSize = 0
        Me.ButtonFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFolder.ForeColor = System.Drawing.Color.White
        Me.ButtonFolder.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonFolder.Location = New System.Drawing.Point(380, 61)
        Me.ButtonFolder.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonFolder.Name = "ButtonFolder"
        Me.ButtonFolder.Size = New System.Drawing.Size(74, 80)
        Me.ButtonFolder.TabIndex = 5
        Me.ButtonFolder.Text = "Folder"
        Me.ButtonFolder.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonFolder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonFolder.UseVisualStyleBackColor = False
        '
        'ButtonRecord
        '
        Me.ButtonRecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonRecord.BackgroundImage = My.Resources.Resources.record40
        Me.ButtonRecord.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonRecord.FlatAppearance.BorderSize = 0
        Me.ButtonRecord.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRecord.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRecord.ForeColor = System.Drawing.Color.White
        Me.ButtonRecord.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonRecord.Location = New System.Drawing.Point(304, 61)
        Me.ButtonRecord.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonRecord.Name = "ButtonRecord"
        Me.ButtonRecord.Size = New System.Drawing.Size(74, 80)
        Me.ButtonRecord.TabIndex = 4
        Me.ButtonRecord.Text = "Record"
        Me.ButtonRecord.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonRecord.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonRecord.UseVisualStyleBackColor = False
        '
        'ButtonAllPCs
        '
        Me.ButtonAllPCs.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonAllPCs.BackgroundImage = My.Resources.Resources.computer2
        Me.ButtonAllPCs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonAllPCs.FlatAppearance.BorderSize = 0
        Me.ButtonAllPCs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAllPCs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAllPCs.ForeColor = System.Drawing.Color.White
        Me.ButtonAllPCs.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAllPCs.Location = New System.Drawing.Point(228, 61)
        Me.ButtonAllPCs.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonAllPCs.Name = "ButtonAllPCs"
        Me.ButtonAllPCs.Size = New System.Drawing.Size(74, 80)
        Me.ButtonAllPCs.TabIndex = 3
        Me.ButtonAllPCs.Text = "All PCs"
        Me.ButtonAllPCs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonAllPCs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonAllPCs.UseVisualStyleBackColor = False
        '
        'ButtonChat
        '
        Me.ButtonChat.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonChat.BackgroundImage = My.Resources.Resources.chat3
        Me.ButtonChat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonChat.FlatAppearance.BorderSize = 0
        Me.ButtonChat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonChat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonChat.ForeColor = System.Drawing.Color.White
        Me.ButtonChat.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonChat.Location = New System.Drawing.Point(152, 61)
        Me.ButtonChat.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonChat.Name = "ButtonChat"
        Me.ButtonChat.Size = New System.Drawing.Size(74, 80)
        Me.ButtonChat.TabIndex = 2
        Me.ButtonChat.Text = "Chat"
        Me.ButtonChat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonChat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonChat.UseVisualStyleBackColor = False
        '
        'PictureBoxInviteUsers
        '
        Me.PictureBoxInviteUsers.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.PictureBoxInviteUsers.BackgroundImage = My.Resources.Resources.mail
        Me.PictureBoxInviteUsers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBoxInviteUsers.Location = New System.Drawing.Point(542, 110)
        Me.PictureBoxInviteUsers.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxInviteUsers.Name = "PictureBoxInviteUsers"
        Me.PictureBoxInviteUsers.Size = New System.Drawing.Size(30, 26)
        Me.PictureBoxInviteUsers.TabIndex = 32
        Me.PictureBoxInviteUsers.TabStop = False
        Me.PictureBoxInviteUsers.Visible = False
        '
        'ButtonStopSharing
        '
        Me.ButtonStopSharing.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonStopSharing.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonStopSharing.FlatAppearance.BorderSize = 0
        Me.ButtonStopSharing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonStopSharing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStopSharing.ForeColor = System.Drawing.Color.White
        Me.ButtonStopSharing.Image = My.Resources.Resources.play_red40
        Me.ButtonStopSharing.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonStopSharing.Location = New System.Drawing.Point(538, 61)
        Me.ButtonStopSharing.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonStopSharing.Name = "ButtonStopSharing"
        Me.ButtonStopSharing.Size = New System.Drawing.Size(150, 80)
        Me.ButtonStopSharing.TabIndex = 2
        Me.ButtonStopSharing.Text = "Share Password"
        Me.ButtonStopSharing.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ButtonStopSharing.UseVisualStyleBackColor = False
        Me.ButtonStopSharing.Visible = False
        '
        'ButtonTickets
        '
        Me.ButtonTickets.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.ButtonTickets.BackgroundImage = My.Resources.Resources.notes
        Me.ButtonTickets.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonTickets.FlatAppearance.BorderSize = 0
        Me.ButtonTickets.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTickets.ForeColor = System.Drawing.Color.White
        Me.ButtonTickets.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonTickets.Location = New System.Drawing.Point(850, 61)
        Me.ButtonTickets.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonTickets.Name = "ButtonTickets"
        Me.ButtonTickets.Size = New System.Drawing.Size(74, 80)
        Me.ButtonTickets.TabIndex = 5
        Me.ButtonTickets.Text = "Comment"
        Me.ButtonTickets.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonTickets.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonTickets.UseVisualStyleBackColor = False
        Me.ButtonTickets.Visible = False
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.Filter = "*.dat"
        Me.FileSystemWatcher1.Path = ".\"
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'FormIxleVik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(683, 433)
        Me.Controls.Add(Me.PanelGrayColor2)
        Me.Controls.Add(Me.WebBrowserFreeFooter)
        Me.Controls.Add(Me.SplitContainerEULA)
        Me.Controls.Add(Me.PictureBoxViewSettings)
        Me.Controls.Add(Me.TextViewPassword)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PanelUnlock)
        Me.Controls.Add(Me.TextRemotePassword)
        Me.Controls.Add(Me.PanelGrayColor)
        Me.Controls.Add(Me.ButtonViewPC)
        Me.Controls.Add(Me.PictureBoxShowMore)
        Me.Controls.Add(Me.LabelUserCount)
        Me.Controls.Add(Me.TabOptions)
        Me.Controls.Add(Me.ButtonOptions)
        Me.Controls.Add(Me.ButtonFolder)
        Me.Controls.Add(Me.ButtonRecord)
        Me.Controls.Add(Me.ButtonAllPCs)
        Me.Controls.Add(Me.ButtonChat)
        Me.Controls.Add(Me.PictureBoxInviteUsers)
        Me.Controls.Add(Me.ButtonIxleVik)
        Me.Controls.Add(Me.ButtonStopSharing)
        Me.Controls.Add(Me.ButtonTickets)
        Me.Controls.Add(Me.PanelTopColor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.Name = "FormIxleVik"
        Me.Text = "IxleVik 3500"
        Me.PanelTopColor.ResumeLayout(False)
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAlert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabOptions.ResumeLayout(False)
        Me.TabPageReboot.ResumeLayout(False)
        Me.GroupBoxDesktopMode.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPageViewService.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageAll.ResumeLayout(False)
        Me.TabPageShareApplication.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageSchedule.ResumeLayout(False)
        Me.GroupBoxSchedule.ResumeLayout(False)
        Me.GroupBoxSchedule.PerformLayout()
        Me.TabPageSettings.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBoxCloseSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPageDebug.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.ContextMenuStripTabOptions.ResumeLayout(False)
        Me.ContextMenuStripShowMore.ResumeLayout(False)
        Me.PanelUnlock.ResumeLayout(False)
        Me.PanelUnlock.PerformLayout()
        Me.ContextMenuStripViewSettings.ResumeLayout(False)
        Me.ContextMenuStripOptions.ResumeLayout(False)
        Me.SplitContainerEULA.Panel1.ResumeLayout(False)
        Me.SplitContainerEULA.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerEULA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerEULA.ResumeLayout(False)
        Me.ContextMenuStripSharePassword.ResumeLayout(False)
        CType(Me.PictureBoxViewSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxShowMore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxInviteUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
