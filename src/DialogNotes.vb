''' <summary>
''' Shows the notes of a service PC in TextBoxNotes.
''' </summary>
Public Class DialogNotes
    Inherits Form

    Friend WithEvents TextBoxNotes As New TextBox()
    Friend WithEvents OK_Button As New Button()

    Public Sub New()
        TextBoxNotes.SetBounds(12, 12, 396, 150)
        TextBoxNotes.Multiline = True
        TextBoxNotes.ReadOnly = True
        OK_Button.SetBounds(328, 172, 80, 28)
        OK_Button.Text = "OK"
        OK_Button.DialogResult = DialogResult.OK
        Controls.AddRange(New Control() {TextBoxNotes, OK_Button})
        AcceptButton = OK_Button
        ClientSize = New Size(420, 212)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
    End Sub
End Class
