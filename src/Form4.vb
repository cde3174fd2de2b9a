''' <summary>
''' Options. "Close When GTA V Starts" switches Form1.Timer20, which closes every window once a
''' process named GTA5 runs.
''' </summary>
Public Class Form4
    ''' <summary>
    ''' Cursor offset from the window's top-left corner, taken when Panel1 is pressed and kept for
    ''' the whole drag.
    ''' </summary>
    Dim NewPoint As New Point
    Dim X, Y As Integer

    Private Sub Panel1_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown
        X = MousePosition.X - Me.Location.X
        Y = MousePosition.Y - Me.Location.Y
    End Sub

    ''' <summary>
    ''' Only a left-button drag moves the window, which is placed so the cursor keeps its pressed
    ''' offset: pressed at 50,20 inside the window with the cursor now at 190,150 gives location
    ''' 140,130.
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
    ''' The box only starts or stops Form1.Timer20; the game check itself runs in that timer.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Form1.Timer20.Start()
        Else
            Form1.Timer20.Stop()
        End If
    End Sub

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
