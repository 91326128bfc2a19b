''' <summary>
''' Message dialog of the program: the text in TextBox1 and an OK button.
''' </summary>
Public Class DialogGarvalinMsg
    Inherits Form

    Friend WithEvents TextBox1 As New TextBox()
    Friend WithEvents OK_Button As New Button()

    Public Sub New()
        ' The text box spans the client width minus 12-pixel margins (12 + 396 = 408 of 420). OK
        ' sits 10 pixels below it, right-aligned at the same margin.
        TextBox1.SetBounds(12, 12, 396, 150)
        TextBox1.Multiline = True
        ' The text box is read-only and multiline with a vertical scroll bar, so long messages can
        ' be scrolled but not edited.
        TextBox1.ReadOnly = True
        TextBox1.ScrollBars = ScrollBars.Vertical
        OK_Button.SetBounds(328, 172, 80, 28)
        OK_Button.Text = "OK"
        ' Setting DialogResult makes a click close a modal ShowDialog with OK, and AcceptButton
        ' lets Enter do the same.
        OK_Button.DialogResult = DialogResult.OK
        Controls.AddRange(New Control() {TextBox1, OK_Button})
        AcceptButton = OK_Button
        ClientSize = New Size(420, 212)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        Text = "IxleVik"
    End Sub
End Class
