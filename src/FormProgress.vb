''' <summary>
''' A modeless progress dialog that the caller drives step by step: SetMessage moves the bar,
''' DisableCancelButton locks the button, SetDone re-enables it as "Done", and Reset1 zeroes the
''' bar. Each update pumps messages so the form repaints during long work on the UI thread, and the
''' button only hides the form.
''' </summary>
Public Class FormProgress

    Private Sub FormProgress_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A width cap with zero height lets the auto-sized label wrap long messages downward
        ' instead of widening.
        LabelMsg.MaximumSize = New Size(337, 0)
        LabelMsg.AutoSize = True

    End Sub

    Public Sub SetMessage(msg As String, progressCount As Integer)
        LabelMsg.Text = msg
        ' progressCount must lie within the bar's Minimum and Maximum, or setting Value throws.
        Me.ProgressBarViewer.Value = progressCount
        Me.ProgressBarViewer.Update()
        Application.DoEvents()
    End Sub

    Public Sub DisableCancelButton()
        Me.ButtonCancelConnAttempt.Enabled = False
        Application.DoEvents()
    End Sub

    Public Sub SetDone(msg As String, progressCount As Integer)
        LabelMsg.Text = msg
        Me.ProgressBarViewer.Value = progressCount
        Me.ProgressBarViewer.Update()
        Me.ButtonCancelConnAttempt.Enabled = True
        Me.ButtonCancelConnAttempt.Text = "Done"
        Me.Text = "Done"
        Application.DoEvents()
    End Sub

    Public Sub Reset1()
        Me.ProgressBarViewer.Value = 0
        ButtonCancelConnAttempt.Text = "Cancel"
        Me.ProgressBarViewer.Update()
        Application.DoEvents()
    End Sub

    Private Sub ButtonCancelConnAttempt_Click(sender As Object, e As EventArgs) Handles ButtonCancelConnAttempt.Click
        Me.Hide()
    End Sub

    Private Sub LabelMsg_Click(sender As Object, e As EventArgs) Handles LabelMsg.Click

    End Sub
End Class
