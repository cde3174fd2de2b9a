''' <summary>
''' Config Editor: lists the .ini files at the top of the game folder (Form1.TextBox1.Text), shows
''' the chosen one in TextBox1 and saves it back.
''' </summary>
Public Class Form7
    ''' <summary>
    ''' Drag offset of the cursor from the window's corner, set on Panel1's MouseDown.
    ''' </summary>
    Dim NewPoint As New Point
    Dim X, Y As Integer

    ''' <summary>
    ''' X closes the window, so each opening raises Load and lists the folder afresh.
    ''' </summary>
    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only bare names are listed, and reading and saving rebuild each path as
        ' Form1.TextBox1.Text & "\" & name, so that box must hold the same folder meanwhile; .ini
        ' files in subfolders such as Mods Here are left out.
        For Each foundFile As String In IO.Directory.GetFiles(Form1.TextBox1.Text, "*.ini", IO.SearchOption.TopDirectoryOnly)
            ListBox1.Items.Add(IO.Path.GetFileName(foundFile))
        Next
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Loads the whole file into TextBox1, replacing any unsaved edits of the previous choice.
        TextBox1.Text = IO.File.ReadAllText(Form1.TextBox1.Text & "\" & ListBox1.SelectedItem)
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        ' SelectedIndex is -1 when nothing is chosen, so nothing is written then.
        If ListBox1.SelectedIndex < 0 Then
            MsgBox("You Have To Select A File Before Proceeding", MsgBoxStyle.OkOnly, "Information")
        Else
            ' Overwrites the chosen file with the box's full text.
            IO.File.WriteAllText(Form1.TextBox1.Text & "\" & ListBox1.SelectedItem, TextBox1.Text)
            MsgBox("Saved", MsgBoxStyle.OkOnly, "Information")
        End If
    End Sub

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

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves both label buttons; the cast expects only Labels to be wired to it.
    ''' </summary>
    Private Sub Label_MouseHover(sender As Object, e As EventArgs) Handles Label4.MouseHover, Label13.MouseHover
        CType(sender, Label).ForeColor = Color.Black
    End Sub

    Private Sub Label_MouseLeave(sender As Object, e As EventArgs) Handles Label4.MouseLeave, Label13.MouseLeave
        CType(sender, Label).ForeColor = Color.White
    End Sub
End Class
