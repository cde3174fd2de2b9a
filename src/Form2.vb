''' <summary>
''' Borderless window that chooses the game folder and saves it to C:\Users\ModControlSettings.txt,
''' the file that Form1.Timer1 reads the game folder from.
''' </summary>
Public Class Form2
    Dim NewPoint As New Point
    Dim X, Y As Integer

    Private Sub Panel1_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown
        X = MousePosition.X - Me.Location.X
        Y = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub Panel1_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            NewPoint = MousePosition
            NewPoint.X -= X
            NewPoint.Y -= Y
            Me.Location = NewPoint
        End If
    End Sub

    ''' <summary>
    ''' Browse, as in Form3: the dialog's result is ignored and its SelectedPath goes into TextBox1.
    ''' </summary>
    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        FolderBrowserDialog1.ShowDialog()
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    ''' <summary>
    ''' Save. Form1 builds every path by adding "\" and a name, so the folder is kept without a
    ''' trailing "\". Form1 is refreshed and shown, as the first run hid it.
    ''' </summary>
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        If TextBox1.Text = "" Then
            MsgBox("You Have To Select The Path To Your GTA V Directory", MsgBoxStyle.OkOnly, "Error")
        Else
            Dim GamePath As String = TextBox1.Text.TrimEnd("\"c)
            IO.File.WriteAllText("C:\Users\ModControlSettings.txt", GamePath)
            Form1.TextBox1.Text = GamePath
            Form1.ListBox2.Items.Clear()
            Form1.ListBox1.Items.Clear()
            Form1.Timer2.Start()
            Form1.Timer3.Start()
            Form1.Timer5.Start()
            Form1.Timer9.Start()
            Form1.Timer10.Start()
            Form1.Show()
            Hide()
        End If
    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        Hide()
    End Sub

    ''' <summary>
    ''' The labels act as buttons: hover turns them black and MouseLeave sets them back to white.
    ''' </summary>
    Private Sub Label_MouseHover(sender As Object, e As EventArgs) Handles Label3.MouseHover, Label4.MouseHover, Label13.MouseHover
        CType(sender, Label).ForeColor = Color.Black
    End Sub

    Private Sub Label_MouseLeave(sender As Object, e As EventArgs) Handles Label3.MouseLeave, Label4.MouseLeave, Label13.MouseLeave
        CType(sender, Label).ForeColor = Color.White
    End Sub
End Class
