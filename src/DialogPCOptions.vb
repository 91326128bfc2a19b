''' <summary>
''' Options of a service PC; the caller titles it with the PC name and version.
''' </summary>
Public Class DialogPCOptions
    Inherits Form

    Friend WithEvents OK_Button As New Button()

    Public Sub New()
        OK_Button.SetBounds(168, 60, 80, 28)
        OK_Button.Text = "OK"
        OK_Button.DialogResult = DialogResult.OK
        Controls.Add(OK_Button)
        AcceptButton = OK_Button
        ClientSize = New Size(260, 100)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
    End Sub
End Class
