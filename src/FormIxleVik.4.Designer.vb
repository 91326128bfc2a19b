Imports System.Windows.Forms

Partial Class FormIxleVik
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabPageViewService As TabPage
    Friend WithEvents ContextMenuStripOptions As ContextMenuStrip
    Friend WithEvents ViewServicePCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DebugReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InstallServiceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScheduleToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ScreenShotToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ButtonTickets As Button
    Friend WithEvents FolderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShareFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents PictureBoxInviteUsers As PictureBox
    Friend WithEvents ShareWebControlToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RecordToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBoxAlert As System.Windows.Forms.PictureBox
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportProblemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripFile As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ButtonIxleVik As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStripTabOptions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelGrayColor As System.Windows.Forms.Panel
    Friend WithEvents ComboLang As System.Windows.Forms.ComboBox
    Friend WithEvents ShareApplicationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CommentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChatToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ButtonDraw As Button
    Friend WithEvents ButtonSaveSettings As Button
    Friend WithEvents SplitContainerEULA As SplitContainer
    Friend WithEvents WebBrowserEULA As WebBrowser
    Friend WithEvents EulaCancel As Button
    Friend WithEvents EulaOK As Button
End Class
