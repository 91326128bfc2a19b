''' <summary>
''' Splash form that centres itself in the screen's working area when it loads and sets the message
''' font to 14-point sans serif if the text is longer than 27 characters. It closes itself on the
''' first tick of a 5000 ms timer. CenterForm ignores any error through On Error Resume Next.
''' </summary>
Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CenterForm(Me)
        Timer1.Interval = 5000
        Timer1.Enabled = True
        If Len(TextMsg.Text) > 27 Then
            TextMsg.Font = New Font(FontFamily.GenericSansSerif, 14)
        End If

    End Sub
    Public Sub CenterForm(ByVal oForm)
        On Error Resume Next
        oForm.SetDesktopLocation((My.Computer.Screen.WorkingArea.Width - oForm.Width) / 2, (My.Computer.Screen.WorkingArea.Height - oForm.Height) / 2)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Close()
        Timer1.Enabled = False

    End Sub

    Private Sub TextMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextMsg.Click

    End Sub
End Class
