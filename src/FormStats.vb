''' <summary>
''' Holds a flag that ButtonStop sets to true to request stopping updates.
''' </summary>
Public Class FormStats
    Public stopUpdates As Boolean = False
    Private Sub ButtonStop_Click(sender As Object, e As EventArgs) Handles ButtonStop.Click
        stopUpdates = True
    End Sub
End Class
