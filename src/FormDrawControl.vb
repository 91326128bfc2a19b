''' <summary>
''' The small control window of FormDraw: clears the drawing or closes both windows.
''' </summary>
Public Class FormDrawControl
    Inherits Form

    Friend WithEvents ButtonClear As New Button()
    Friend WithEvents ButtonClose As New Button()

    Public Sub New()
        ButtonClear.SetBounds(8, 8, 80, 28)
        ButtonClear.Text = "Clear"
        ButtonClose.SetBounds(96, 8, 80, 28)
        ButtonClose.Text = "Close"
        Controls.AddRange(New Control() {ButtonClear, ButtonClose})
        ClientSize = New Size(184, 44)
        ' A tool window with a small title bar that stays above the top-most drawing form so its
        ' buttons remain reachable.
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.Manual
        ShowInTaskbar = False
        TopMost = True
        Text = "Draw"
    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ' This works on FormDraw's default instance, so it clears the drawing shown through that
        ' instance.
        FormDraw.ClearDrawing()
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        ' The control window closes itself first and then the default FormDraw instance, so both
        ' windows go away together.
        Close()
        FormDraw.Close()
    End Sub
End Class
