''' <summary>
''' A see-through form over the whole screen; dragging the mouse draws lines on it.
''' </summary>
Public Class FormDraw
    Inherits Form

    ''' <summary>
    ''' Each inner list is one stroke: the points of a single drag, starting at its mouse-down
    ''' position.
    ''' </summary>
    Private ReadOnly strokes As New List(Of List(Of Point))
    Private ReadOnly drawPen As New Pen(Color.Red, 4)

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        Bounds = Screen.PrimaryScreen.Bounds
        BackColor = Color.White
        ' Opacity applies to the whole window, so the drawn lines are half see-through as well as
        ' the white background.
        Opacity = 0.5
        TopMost = True
        ShowInTaskbar = False
        ' Double buffering keeps the full repaint that each mouse move triggers from flickering.
        DoubleBuffered = True
        Cursor = Cursors.Cross
    End Sub

    Public Sub ClearDrawing()
        strokes.Clear()
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        strokes.Add(New List(Of Point) From {e.Location})
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' Points are added only while the left button is down. The Count check guards a move that
        ' arrives before any mouse-down.
        If e.Button = MouseButtons.Left And strokes.Count > 0 Then
            strokes(strokes.Count - 1).Add(e.Location)
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each stroke In strokes
            ' A stroke needs at least two points for DrawLines, so a click without movement draws
            ' nothing.
            If stroke.Count > 1 Then
                e.Graphics.DrawLines(drawPen, stroke.ToArray())
            End If
        Next
    End Sub
End Class
