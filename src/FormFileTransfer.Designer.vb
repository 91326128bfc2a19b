<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFileTransfer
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFileTransfer))
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ButtonDownload = New System.Windows.Forms.Button()
        Me.ButtonUpload = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TextBoxLocalDir = New System.Windows.Forms.TextBox()
        Me.TextBoxRemoteDir = New System.Windows.Forms.TextBox()
        Me.ButtonLocalUp = New System.Windows.Forms.Button()
        Me.ButtonRemoteUp = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ListViewLocal = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewDirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GotoHomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListViewRemote = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonLocalRefresh = New System.Windows.Forms.Button()
        Me.LabelLocalComputer = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonRemoteRefresh = New System.Windows.Forms.Button()
        Me.LabelRemoteComputer = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonHome = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonHomeR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonRefreshR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDeleteR = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonNewR = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.LabelFileCount = New System.Windows.Forms.Label()
        Me.BackgroundWorkerConnect = New System.ComponentModel.BackgroundWorker()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(696, 24)
        Me.ProgressBar1.TabIndex = 0
        Me.ProgressBar1.Visible = False
        '
        'ButtonDownload
        '
        Me.ButtonDownload.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonDownload.Location = New System.Drawing.Point(3, 209)
        Me.ButtonDownload.Name = "ButtonDownload"
        Me.ButtonDownload.Size = New System.Drawing.Size(38, 27)
        Me.ButtonDownload.TabIndex = 1
        Me.ButtonDownload.Text = "<<"
        Me.ButtonDownload.UseVisualStyleBackColor = True
        '
        'ButtonUpload
        '
        Me.ButtonUpload.Location = New System.Drawing.Point(3, 242)
        Me.ButtonUpload.Name = "ButtonUpload"
        Me.ButtonUpload.Size = New System.Drawing.Size(38, 28)
        Me.ButtonUpload.TabIndex = 2
        Me.ButtonUpload.Text = ">>"
        Me.ButtonUpload.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 440)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(797, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'TextBoxLocalDir
        '
        Me.TextBoxLocalDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxLocalDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLocalDir.Location = New System.Drawing.Point(3, 22)
        Me.TextBoxLocalDir.Name = "TextBoxLocalDir"
        Me.TextBoxLocalDir.Size = New System.Drawing.Size(329, 24)
        Me.TextBoxLocalDir.TabIndex = 8
        '
        'TextBoxRemoteDir
        '
        Me.TextBoxRemoteDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxRemoteDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRemoteDir.Location = New System.Drawing.Point(3, 22)
        Me.TextBoxRemoteDir.Name = "TextBoxRemoteDir"
        Me.TextBoxRemoteDir.Size = New System.Drawing.Size(330, 24)
        Me.TextBoxRemoteDir.TabIndex = 9
        '
        'ButtonLocalUp
        '
        Me.ButtonLocalUp.Location = New System.Drawing.Point(206, 5)
        Me.ButtonLocalUp.Name = "ButtonLocalUp"
        Me.ButtonLocalUp.Size = New System.Drawing.Size(31, 26)
        Me.ButtonLocalUp.TabIndex = 10
        Me.ButtonLocalUp.Text = "Up"
        Me.ButtonLocalUp.UseVisualStyleBackColor = True
        '
        'ButtonRemoteUp
        '
        Me.ButtonRemoteUp.Location = New System.Drawing.Point(598, 5)
        Me.ButtonRemoteUp.Name = "ButtonRemoteUp"
        Me.ButtonRemoteUp.Size = New System.Drawing.Size(31, 26)
        Me.ButtonRemoteUp.TabIndex = 11
        Me.ButtonRemoteUp.Text = "Up"
        Me.ButtonRemoteUp.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ListViewLocal
        '
        Me.ListViewLocal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListViewLocal.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListViewLocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewLocal.FullRowSelect = True
        Me.ListViewLocal.Location = New System.Drawing.Point(3, 35)
        Me.ListViewLocal.Name = "ListViewLocal"
        Me.ListViewLocal.Size = New System.Drawing.Size(364, 309)
        Me.ListViewLocal.TabIndex = 13
        Me.ListViewLocal.UseCompatibleStateImageBehavior = False
        Me.ListViewLocal.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Name"
        Me.ColumnHeader4.Width = 164
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Type"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Size"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewDirToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.GotoHomeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(159, 92)
        '
        'NewDirToolStripMenuItem
        '
        Me.NewDirToolStripMenuItem.Name = "NewDirToolStripMenuItem"
        Me.NewDirToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.NewDirToolStripMenuItem.Text = "New Directory..."
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'GotoHomeToolStripMenuItem
        '
        Me.GotoHomeToolStripMenuItem.Name = "GotoHomeToolStripMenuItem"
        Me.GotoHomeToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.GotoHomeToolStripMenuItem.Text = "Go To Home"
        '
        'ListViewRemote
        '
        Me.ListViewRemote.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListViewRemote.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListViewRemote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewRemote.FullRowSelect = True
        Me.ListViewRemote.Location = New System.Drawing.Point(423, 35)
        Me.ListViewRemote.Name = "ListViewRemote"
        Me.ListViewRemote.Size = New System.Drawing.Size(365, 309)
        Me.ListViewRemote.TabIndex = 14
        Me.ListViewRemote.UseCompatibleStateImageBehavior = False
        Me.ListViewRemote.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 164
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Size"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(797, 440)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel6, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(791, 49)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TextBoxLocalDir, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonLocalRefresh, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelLocalComputer, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(370, 49)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'ButtonLocalRefresh
        '
        Me.ButtonLocalRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLocalRefresh.BackgroundImage = My.Resources.Resources._1336671792_cog_icon_2_48x48
        Me.ButtonLocalRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonLocalRefresh.Location = New System.Drawing.Point(343, 22)
        Me.ButtonLocalRefresh.Name = "ButtonLocalRefresh"
        Me.ButtonLocalRefresh.Size = New System.Drawing.Size(24, 24)
        Me.ButtonLocalRefresh.TabIndex = 7
        Me.ButtonLocalRefresh.UseVisualStyleBackColor = True
        '
        'LabelLocalComputer
        '
        Me.LabelLocalComputer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelLocalComputer.Location = New System.Drawing.Point(3, 0)
        Me.LabelLocalComputer.Name = "LabelLocalComputer"
        Me.LabelLocalComputer.Size = New System.Drawing.Size(329, 19)
        Me.LabelLocalComputer.TabIndex = 9
        Me.LabelLocalComputer.Text = "Local Computer"
        Me.LabelLocalComputer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TextBoxRemoteDir, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.ButtonRemoteRefresh, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.LabelRemoteComputer, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(420, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(371, 49)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'ButtonRemoteRefresh
        '
        Me.ButtonRemoteRefresh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRemoteRefresh.BackgroundImage = My.Resources.Resources._1336671792_cog_icon_2_48x48
        Me.ButtonRemoteRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonRemoteRefresh.Location = New System.Drawing.Point(344, 22)
        Me.ButtonRemoteRefresh.Name = "ButtonRemoteRefresh"
        Me.ButtonRemoteRefresh.Size = New System.Drawing.Size(24, 24)
        Me.ButtonRemoteRefresh.TabIndex = 6
        Me.ButtonRemoteRefresh.UseVisualStyleBackColor = True
        '
        'LabelRemoteComputer
        '
        Me.LabelRemoteComputer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelRemoteComputer.Location = New System.Drawing.Point(3, 0)
        Me.LabelRemoteComputer.Name = "LabelRemoteComputer"
        Me.LabelRemoteComputer.Size = New System.Drawing.Size(330, 19)
        Me.LabelRemoteComputer.TabIndex = 10
        Me.LabelRemoteComputer.Text = "Remote Computer"
        Me.LabelRemoteComputer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.ListViewLocal, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ListViewRemote, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ToolStrip2, 2, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 58)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(791, 347)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(373, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(44, 309)
        Me.Panel1.TabIndex = 15
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.ButtonDownload, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.ButtonUpload, 0, 1)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(44, 309)
        Me.TableLayoutPanel7.TabIndex = 3
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonHome, Me.ToolStripButtonRefresh, Me.ToolStripButtonDelete, Me.ToolStripButtonNew})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(370, 31)
        Me.ToolStrip1.TabIndex = 16
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonHome
        '
        Me.ToolStripButtonHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHome.Image = My.Resources.Resources._1372723582_home
        Me.ToolStripButtonHome.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonHome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHome.Name = "ToolStripButtonHome"
        Me.ToolStripButtonHome.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButtonHome.Text = "ToolStripButton1"
        Me.ToolStripButtonHome.ToolTipText = "Home Directory"
        '
        'ToolStripButtonRefresh
        '
        Me.ToolStripButtonRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonRefresh.Image = My.Resources.Resources.refresh_green24
        Me.ToolStripButtonRefresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRefresh.Name = "ToolStripButtonRefresh"
        Me.ToolStripButtonRefresh.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButtonRefresh.Text = "ToolStripButton2"
        Me.ToolStripButtonRefresh.ToolTipText = "Refresh"
        '
        'ToolStripButtonDelete
        '
        Me.ToolStripButtonDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDelete.Image = My.Resources.Resources.delete_orange_24
        Me.ToolStripButtonDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDelete.Name = "ToolStripButtonDelete"
        Me.ToolStripButtonDelete.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButtonDelete.Text = "ToolStripButton3"
        Me.ToolStripButtonDelete.ToolTipText = "Delete Selected Object"
        '
        'ToolStripButtonNew
        '
        Me.ToolStripButtonNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonNew.Image = My.Resources.Resources.new_folder24
        Me.ToolStripButtonNew.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonNew.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButtonNew.Text = "ToolStripButton4"
        Me.ToolStripButtonNew.ToolTipText = "New Folder"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonHomeR, Me.ToolStripButtonRefreshR, Me.ToolStripButtonDeleteR, Me.ToolStripButtonNewR})
        Me.ToolStrip2.Location = New System.Drawing.Point(420, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(371, 31)
        Me.ToolStrip2.TabIndex = 17
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButtonHomeR
        '
        Me.ToolStripButtonHomeR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHomeR.Image = My.Resources.Resources._1372723582_home
        Me.ToolStripButtonHomeR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonHomeR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHomeR.Name = "ToolStripButtonHomeR"
        Me.ToolStripButtonHomeR.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButtonHomeR.Text = "ToolStripButton1"
        Me.ToolStripButtonHomeR.ToolTipText = "Home"
        '
        'ToolStripButtonRefreshR
        '
        Me.ToolStripButtonRefreshR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonRefreshR.Image = My.Resources.Resources.refresh_green24
        Me.ToolStripButtonRefreshR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonRefreshR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRefreshR.Name = "ToolStripButtonRefreshR"
        Me.ToolStripButtonRefreshR.Size = New System.Drawing.Size(32, 28)
        Me.ToolStripButtonRefreshR.Text = "ToolStripButton2"
        Me.ToolStripButtonRefreshR.ToolTipText = "Refresh"
        '
        'ToolStripButtonDeleteR
        '
        Me.ToolStripButtonDeleteR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDeleteR.Image = My.Resources.Resources.delete_orange_24
        Me.ToolStripButtonDeleteR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonDeleteR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDeleteR.Name = "ToolStripButtonDeleteR"
        Me.ToolStripButtonDeleteR.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButtonDeleteR.Text = "ToolStripButton3"
        Me.ToolStripButtonDeleteR.ToolTipText = "Delete"
        '
        'ToolStripButtonNewR
        '
        Me.ToolStripButtonNewR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonNewR.Image = My.Resources.Resources.new_folder24
        Me.ToolStripButtonNewR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonNewR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNewR.Name = "ToolStripButtonNewR"
        Me.ToolStripButtonNewR.Size = New System.Drawing.Size(28, 28)
        Me.ToolStripButtonNewR.Text = "ToolStripButton4"
        Me.ToolStripButtonNewR.ToolTipText = "New Folder"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonCancel, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ProgressBar1, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LabelFileCount, 2, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 408)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(797, 32)
        Me.TableLayoutPanel5.TabIndex = 2
        '
        'ButtonCancel
        '
        Me.ButtonCancel.BackgroundImage = My.Resources.Resources.stop_square32
        Me.ButtonCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonCancel.Location = New System.Drawing.Point(705, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(24, 24)
        Me.ButtonCancel.TabIndex = 12
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.Visible = False
        '
        'LabelFileCount
        '
        Me.LabelFileCount.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFileCount.AutoSize = True
        Me.LabelFileCount.Location = New System.Drawing.Point(740, 0)
        Me.LabelFileCount.Name = "LabelFileCount"
        Me.LabelFileCount.Size = New System.Drawing.Size(54, 32)
        Me.LabelFileCount.TabIndex = 13
        Me.LabelFileCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormFileTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 462)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ButtonRemoteUp)
        Me.Controls.Add(Me.ButtonLocalUp)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormFileTransfer"
        Me.Text = "File Transfer"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonDownload As System.Windows.Forms.Button
    Friend WithEvents ButtonUpload As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ButtonRemoteRefresh As System.Windows.Forms.Button
    Friend WithEvents ButtonLocalRefresh As System.Windows.Forms.Button
    Friend WithEvents TextBoxLocalDir As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRemoteDir As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLocalUp As System.Windows.Forms.Button
    Friend WithEvents ButtonRemoteUp As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ListViewLocal As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewRemote As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewDirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GotoHomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelLocalComputer As System.Windows.Forms.Label
    Friend WithEvents LabelRemoteComputer As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonHomeR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonRefreshR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDeleteR As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonNewR As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelFileCount As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorkerConnect As System.ComponentModel.BackgroundWorker
End Class
