''' <summary>
''' Confirmation dialog: the caller sets LabelMessage and reads DialogResult (OK or Cancel).
''' </summary>
Public Class DialogYesNo
    Inherits Form

    Friend WithEvents LabelMessage As New Label()
    Friend WithEvents OK_Button As New Button()
    Friend WithEvents Cancel_Button As New Button()

    Public Sub New()
        ' The label fills the width above the buttons and centres the caller's message both ways,
        ' so a short message sits in the middle of the 90-pixel area.
        LabelMessage.SetBounds(12, 12, 336, 90)
        LabelMessage.TextAlign = ContentAlignment.MiddleCenter
        OK_Button.SetBounds(176, 112, 80, 28)
        OK_Button.Text = "OK"
        ' Each button's DialogResult closes a modal dialog with that result, so callers read OK or
        ' Cancel without click handlers.
        OK_Button.DialogResult = DialogResult.OK
        Cancel_Button.SetBounds(266, 112, 80, 28)
        Cancel_Button.Text = "Cancel"
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {LabelMessage, OK_Button, Cancel_Button})
        ' Enter maps to OK and Escape to Cancel, and closing by the title bar also yields Cancel.
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        ClientSize = New Size(360, 152)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        Text = "IxleVik"
    End Sub
End Class
