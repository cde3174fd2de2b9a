''' <summary>
''' Help: Label2 explains the main window's lists and actions.
''' </summary>
Public Class Form5
    ''' <summary>
    ''' Offset of the cursor from the window's corner, set on MouseDown; MouseMove subtracts it from
    ''' the cursor position.
    ''' </summary>
    Dim NewPoint As New Point
    Dim X, Y As Integer

    Private Sub Panel1_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown
        X = MousePosition.X - Me.Location.X
        Y = MousePosition.Y - Me.Location.Y
    End Sub

    ''' <summary>
    ''' Moves only while the left button is held, so hovering over Panel1 leaves the window in
    ''' place.
    ''' </summary>
    Private Sub Panel1_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            NewPoint = MousePosition
            NewPoint.X -= X
            NewPoint.Y -= Y
            Me.Location = NewPoint
        End If
    End Sub

    ''' <summary>
    ''' Hides rather than closes, keeping this instance for the next showing.
    ''' </summary>
    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        Hide()
    End Sub

    Private Sub Label13_MouseHover(sender As Object, e As EventArgs) Handles Label13.MouseHover
        Label13.ForeColor = Color.Black
    End Sub

    Private Sub Label13_MouseLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.White
    End Sub
End Class
