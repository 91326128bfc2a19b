<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfirmation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConfirmation))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LabelTrustUser = New System.Windows.Forms.Label()
        Me.CheckBoxAllowFileAccess = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAllowMouseAccess = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(48, 109)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 38)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Allow "
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(214, 109)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(138, 38)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'LabelTrustUser
        '
        Me.LabelTrustUser.AutoSize = True
        Me.LabelTrustUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTrustUser.Location = New System.Drawing.Point(44, 9)
        Me.LabelTrustUser.Name = "LabelTrustUser"
        Me.LabelTrustUser.Size = New System.Drawing.Size(308, 20)
        Me.LabelTrustUser.TabIndex = 2
        Me.LabelTrustUser.Text = "Do you Know and Trust the Remote User?"
        '
        'CheckBoxAllowFileAccess
        '
        Me.CheckBoxAllowFileAccess.AutoSize = True
        Me.CheckBoxAllowFileAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAllowFileAccess.Location = New System.Drawing.Point(48, 47)
        Me.CheckBoxAllowFileAccess.Name = "CheckBoxAllowFileAccess"
        Me.CheckBoxAllowFileAccess.Size = New System.Drawing.Size(174, 20)
        Me.CheckBoxAllowFileAccess.TabIndex = 3
        Me.CheckBoxAllowFileAccess.Text = "Allow Access to My Files"
        Me.CheckBoxAllowFileAccess.UseVisualStyleBackColor = True
        '
        'CheckBoxAllowMouseAccess
        '
        Me.CheckBoxAllowMouseAccess.AutoSize = True
        Me.CheckBoxAllowMouseAccess.Checked = True
        Me.CheckBoxAllowMouseAccess.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAllowMouseAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAllowMouseAccess.Location = New System.Drawing.Point(48, 73)
        Me.CheckBoxAllowMouseAccess.Name = "CheckBoxAllowMouseAccess"
        Me.CheckBoxAllowMouseAccess.Size = New System.Drawing.Size(236, 20)
        Me.CheckBoxAllowMouseAccess.TabIndex = 4
        Me.CheckBoxAllowMouseAccess.Text = "Allow Mouse and Keyboard Control"
        Me.CheckBoxAllowMouseAccess.UseVisualStyleBackColor = True
        '
        'FormConfirmation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(403, 174)
        Me.Controls.Add(Me.CheckBoxAllowMouseAccess)
        Me.Controls.Add(Me.CheckBoxAllowFileAccess)
        Me.Controls.Add(Me.LabelTrustUser)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConfirmation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Allow"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Windows.Forms.Button
    Friend WithEvents Button2 As Windows.Forms.Button
    Friend WithEvents LabelTrustUser As Windows.Forms.Label
    Friend WithEvents CheckBoxAllowFileAccess As Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAllowMouseAccess As Windows.Forms.CheckBox
End Class
