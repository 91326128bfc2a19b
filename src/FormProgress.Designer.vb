<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProgress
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormProgress))
        Me.ProgressBarViewer = New System.Windows.Forms.ProgressBar()
        Me.ButtonCancelConnAttempt = New System.Windows.Forms.Button()
        Me.LabelMsg = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ProgressBarViewer
        '
        Me.ProgressBarViewer.Location = New System.Drawing.Point(14, 46)
        Me.ProgressBarViewer.Name = "ProgressBarViewer"
        Me.ProgressBarViewer.Size = New System.Drawing.Size(230, 13)
        Me.ProgressBarViewer.TabIndex = 3
        '
        'ButtonCancelConnAttempt
        '
        Me.ButtonCancelConnAttempt.Location = New System.Drawing.Point(250, 41)
        Me.ButtonCancelConnAttempt.Name = "ButtonCancelConnAttempt"
        Me.ButtonCancelConnAttempt.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancelConnAttempt.TabIndex = 2
        Me.ButtonCancelConnAttempt.Text = "Cancel"
        Me.ButtonCancelConnAttempt.UseVisualStyleBackColor = True
        '
        'LabelMsg
        '
        Me.LabelMsg.Location = New System.Drawing.Point(11, 5)
        Me.LabelMsg.Name = "LabelMsg"
        Me.LabelMsg.Size = New System.Drawing.Size(314, 33)
        Me.LabelMsg.TabIndex = 4
        Me.LabelMsg.Text = "Please Wait.."
        '
        'FormProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 79)
        Me.Controls.Add(Me.LabelMsg)
        Me.Controls.Add(Me.ProgressBarViewer)
        Me.Controls.Add(Me.ButtonCancelConnAttempt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormProgress"
        Me.Text = "Please Wait..."
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ProgressBarViewer As ProgressBar
    Friend WithEvents ButtonCancelConnAttempt As Button
    Friend WithEvents LabelMsg As Label
End Class
