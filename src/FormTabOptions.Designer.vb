<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTabOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTabOptions))
        Me.TabOptions = New System.Windows.Forms.TabControl()
        Me.TabPageChat = New System.Windows.Forms.TabPage()
        Me.WebBrowserChat = New System.Windows.Forms.WebBrowser()
        Me.TabPageFolder = New System.Windows.Forms.TabPage()
        Me.WebBrowserFolder = New System.Windows.Forms.WebBrowser()
        Me.TabOptions.SuspendLayout()
        Me.TabPageChat.SuspendLayout()
        Me.TabPageFolder.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabOptions
        '
        Me.TabOptions.Controls.Add(Me.TabPageChat)
        Me.TabOptions.Controls.Add(Me.TabPageFolder)
        Me.TabOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabOptions.ItemSize = New System.Drawing.Size(58, 21)
        Me.TabOptions.Location = New System.Drawing.Point(0, 0)
        Me.TabOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.TabOptions.Name = "TabOptions"
        Me.TabOptions.Padding = New System.Drawing.Point(0, 0)
        Me.TabOptions.SelectedIndex = 0
        Me.TabOptions.Size = New System.Drawing.Size(885, 480)
        Me.TabOptions.TabIndex = 18
        '
        'TabPageChat
        '
        Me.TabPageChat.BackColor = System.Drawing.Color.Transparent
        Me.TabPageChat.Controls.Add(Me.WebBrowserChat)
        Me.TabPageChat.Location = New System.Drawing.Point(4, 25)
        Me.TabPageChat.Name = "TabPageChat"
        Me.TabPageChat.Size = New System.Drawing.Size(877, 451)
        Me.TabPageChat.TabIndex = 5
        Me.TabPageChat.Text = "Chat"
        '
        'WebBrowserChat
        '
        Me.WebBrowserChat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserChat.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowserChat.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowserChat.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserChat.Name = "WebBrowserChat"
        Me.WebBrowserChat.Size = New System.Drawing.Size(877, 451)
        Me.WebBrowserChat.TabIndex = 18
        Me.WebBrowserChat.Url = New System.Uri("", System.UriKind.Relative)
        '
        'TabPageFolder
        '
        Me.TabPageFolder.BackColor = System.Drawing.Color.Transparent
        Me.TabPageFolder.Controls.Add(Me.WebBrowserFolder)
        Me.TabPageFolder.Location = New System.Drawing.Point(4, 25)
        Me.TabPageFolder.Name = "TabPageFolder"
        Me.TabPageFolder.Size = New System.Drawing.Size(877, 451)
        Me.TabPageFolder.TabIndex = 7
        Me.TabPageFolder.Text = "Folder"
        '
        'WebBrowserFolder
        '
        Me.WebBrowserFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserFolder.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowserFolder.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserFolder.Name = "WebBrowserFolder"
        Me.WebBrowserFolder.Size = New System.Drawing.Size(877, 451)
        Me.WebBrowserFolder.TabIndex = 0
        Me.WebBrowserFolder.Url = New System.Uri("", System.UriKind.Relative)
        '
        'FormTabOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 480)
        Me.Controls.Add(Me.TabOptions)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormTabOptions"
        Me.Text = "Tools"
        Me.TabOptions.ResumeLayout(False)
        Me.TabPageChat.ResumeLayout(False)
        Me.TabPageFolder.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabOptions As TabControl
    Friend WithEvents TabPageChat As TabPage
    Friend WithEvents WebBrowserChat As WebBrowser
    Friend WithEvents TabPageFolder As TabPage
    Friend WithEvents WebBrowserFolder As WebBrowser
End Class
