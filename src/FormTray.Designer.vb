<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTray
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTray))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IxleVikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewRemotePCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShareAWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "IxleVik Easy Access"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShareAWindowToolStripMenuItem, Me.IxleVikToolStripMenuItem, Me.ViewRemotePCToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(169, 114)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'IxleVikToolStripMenuItem
        '
        Me.IxleVikToolStripMenuItem.Name = "IxleVikToolStripMenuItem"
        Me.IxleVikToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.IxleVikToolStripMenuItem.Text = "IxleVik"
        '
        'ViewRemotePCToolStripMenuItem
        '
        Me.ViewRemotePCToolStripMenuItem.Name = "ViewRemotePCToolStripMenuItem"
        Me.ViewRemotePCToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ViewRemotePCToolStripMenuItem.Text = "View Remote PC"
        '
        'ShareAWindowToolStripMenuItem
        '
        Me.ShareAWindowToolStripMenuItem.Name = "ShareAWindowToolStripMenuItem"
        Me.ShareAWindowToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ShareAWindowToolStripMenuItem.Text = "Share a Window..."
        '
        'FormTray
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormTray"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.Text = "FormTray"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IxleVikToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewRemotePCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShareAWindowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
End Class
