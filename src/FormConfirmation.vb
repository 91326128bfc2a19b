''' <summary>
''' Consent dialog that records the user's choice in allowAccess and copies the two check box states
''' into the shared ModIxleVik meeting flags, both whenever a box changes and again when Button1
''' accepts.
''' </summary>
Public Class FormConfirmation
    ''' <summary>
    ''' Only Button1 sets this True, so declining or closing the form any other way leaves it False.
    ''' </summary>
    Public allowAccess As Boolean = False

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        allowAccess = False
        Me.Close()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        allowAccess = True

        ' Copied again on acceptance because CheckedChanged fires only on a change, so boxes left
        ' at their initial state would otherwise never reach the shared flags.
        If CheckBoxAllowFileAccess.Checked Then
            ModIxleVik.meetingFileTransferEnabled = True
        Else
            ModIxleVik.meetingFileTransferEnabled = False
        End If

        If CheckBoxAllowMouseAccess.Checked Then
            ModIxleVik.meetingRemoteInputEnabled = True
        Else
            ModIxleVik.meetingRemoteInputEnabled = False
        End If

        Me.Close()

    End Sub

    Private Sub FormConfirmation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Resets on every load, so a reused instance starts from refusal.
        allowAccess = False
    End Sub

    ''' <summary>
    ''' Writes the shared flag as soon as the box toggles, so it stays changed even if Button2 is
    ''' clicked afterwards.
    ''' </summary>
    Private Sub CheckBoxAllowFileAccess_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAllowFileAccess.CheckedChanged
        If CheckBoxAllowFileAccess.Checked Then
            ModIxleVik.meetingFileTransferEnabled = True
        Else
            ModIxleVik.meetingFileTransferEnabled = False
        End If
    End Sub

    Private Sub CheckBoxAllowMouseAccess_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAllowMouseAccess.CheckedChanged
        If CheckBoxAllowMouseAccess.Checked Then
            ModIxleVik.meetingRemoteInputEnabled = True
        Else
            ModIxleVik.meetingRemoteInputEnabled = False
        End If
    End Sub
End Class
