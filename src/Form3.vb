''' <summary>
''' Lists mod names and lets the user install or uninstall them under the base folder held in
''' Form1.TextBox1. Form1's own timers scan names into Form1.ListBox1 and Form1.ListBox2, and Timer1
''' here copies them into ListBox1, leaving out a fixed set of names. Installing moves the top-level
''' files, then the folders, of a chosen folder into the "Mods Here" subfolder of the base folder.
''' Uninstalling deletes either the selected name or every listed name, under both the base folder
''' and "Mods Here". After each change the handlers clear both forms' lists and restart Form1's scan
''' timers and Timer1, so the list is rebuilt from disk.
''' </summary>
Public Class Form3
    ''' <summary>
    ''' Drag state for Panel1. X and Y hold the cursor's offset from the form's top-left corner,
    ''' taken on mouse-down, and NewPoint is reused for each computed location.
    ''' </summary>
    Dim NewPoint As New Point
    Dim X, Y As Integer

    ''' <summary>
    ''' Starts the first fill of ListBox1. Timer1 keeps ticking until it finds at least one name in
    ''' Form1's lists.
    ''' </summary>
    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Copies the names from Form1.ListBox1 and then Form1.ListBox2 into this list. Its interval
    ''' (150 ms) is longer than that of Form1's scan timers, so after a refill is started the copy
    ''' comes once they have all listed their names.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stop sits inside the loops, so it runs only when a name was copied. If both of Form1's
        ' lists are still empty, Timer1 keeps ticking and tries again. ListBox1 is not cleared
        ' here, so it must already be empty. The restart sites clear it just after Timer1.Start,
        ' which works because the tick runs only after the handler returns.
        For Each s As String In Form1.ListBox1.Items
            ListBox1.Items.Add(s)
            ' The exclusions run after every Add, so an excluded name is removed as soon as it is
            ' added. Remove drops one matching entry and does nothing when there is none. A name
            ' present in both of Form1's lists ends up here twice.
            ListBox1.Items.Remove("bink2w64.dll")
            ListBox1.Items.Remove("d3dcompiler_46.dll")
            ListBox1.Items.Remove("d3dcsx_46.dll")
            ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
            ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
            ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
            ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
            ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
            ListBox1.Items.Remove("$RZRFD3I.asi")
            Timer1.Stop()
        Next
        ' Names from Form1.ListBox2 are appended after those from Form1.ListBox1, keeping each
        ' list's order.
        For Each s As String In Form1.ListBox2.Items
            ListBox1.Items.Add(s)
            ListBox1.Items.Remove("bink2w64.dll")
            ListBox1.Items.Remove("d3dcompiler_46.dll")
            ListBox1.Items.Remove("d3dcsx_46.dll")
            ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
            ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
            ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
            ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
            ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
            ListBox1.Items.Remove("$RZRFD3I.asi")
            Timer1.Stop()
        Next
    End Sub
    ''' <summary>
    ''' Same steps as Label5_Click, but without its check for an empty selection.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Dim SelectedItem As String
        SelectedItem = ListBox1.SelectedItem
        Dim Deleted As Integer = 0
        Try
            For Each item As String In Me.ListBox1.Items
                IO.Directory.Delete(Form1.TextBox1.Text & "\Mods Here\" & SelectedItem, True)
                Deleted = 1
            Next
        Catch ex As Exception
        End Try
        Try
            For Each item As String In Me.ListBox1.Items
                IO.Directory.Delete(Form1.TextBox1.Text & "\" & SelectedItem, True)
                Deleted = 1
            Next
        Catch ex As Exception
        End Try
        Try
            For Each item As String In Me.ListBox1.Items
                IO.File.Delete(Form1.TextBox1.Text & "\" & SelectedItem)
                IO.File.Delete(Form1.TextBox1.Text & "\Mods Here\" & SelectedItem)
                Deleted = 1
            Next
        Catch ex As Exception
        End Try
        ' Form1's lists are cleared before its timers restart so they rescan from nothing. Timer1,
        ' started next, copies the fresh result once those scans have listed their names.
        Form1.ListBox2.Items.Clear()
        Form1.ListBox1.Items.Clear()
        Form1.Timer2.Start()
        Form1.Timer3.Start()
        Form1.Timer5.Start()
        Form1.Timer9.Start()
        Form1.Timer10.Start()
        Timer1.Start()
        ListBox1.Items.Clear()
        ' Deleted is a local that starts at 0 on each call, so the message reflects only this
        ' click.
        If Deleted = 1 Then
            MsgBox("Uninstalled", MsgBoxStyle.OkOnly, "Information")
        Else
            MsgBox("One Or More Files / Directories Were Not Deleted", MsgBoxStyle.OkOnly)
        End If
        Deleted = 0
    End Sub

    ''' <summary>
    ''' Same as Label6_Click without the click sound: starts a pass that uninstalls every listed
    ''' name.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        Timer2.Start()
        Timer3.Start()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Deleted becomes 1 as soon as any single delete call returns without an error, so one
        ' removed entry is enough for the "Uninstalled" message.
        Dim Deleted As Integer = 0
        ' Each name has its own Try, so a name with no such folder does not end the loop.
        For Each item As String In Me.ListBox1.Items
            Try
                IO.Directory.Delete(Form1.TextBox1.Text & "\Mods Here\" & item, True)
                Deleted = 1
            Catch ex As Exception
            End Try
        Next
        ' For a name "Pack" and base folder B, the passes try these in order: the folder B\Mods
        ' Here\Pack, the file B\Pack, the file B\Mods Here\Pack, then the folder B\Pack. Folders
        ' are deleted with their contents. Folders under "Mods Here" are all handled in the first
        ' loop, before any file.
        For Each item As String In Me.ListBox1.Items
            Try
                IO.File.Delete(Form1.TextBox1.Text & "\" & item)
                Deleted = 1
            Catch ex As Exception
            End Try
            Try
                IO.File.Delete(Form1.TextBox1.Text & "\Mods Here\" & item)
                Deleted = 1
            Catch ex As Exception
            End Try
            Try
                IO.Directory.Delete(Form1.TextBox1.Text & "\" & item, True)
                Deleted = 1
            Catch ex As Exception
            End Try
        Next
        ' Emptying ListBox1 also means a Timer3 tick that is already due finds nothing and does
        ' not start Timer2.
        ListBox1.Items.Clear()
        ' Stopping both here makes each start of Timer2 run a single pass, so the list refilled
        ' below is not uninstalled again.
        Timer2.Stop()
        Timer3.Stop()
        ' Timer1 is stopped and then started again below, so its refill waits a full interval
        ' after the clears. That gives Form1's restarted scans time to list their names.
        Timer1.Stop()
        Form1.ListBox2.Items.Clear()
        Form1.ListBox1.Items.Clear()
        Form1.Timer2.Start()
        Form1.Timer3.Start()
        Form1.Timer5.Start()
        Form1.Timer9.Start()
        Form1.Timer10.Start()
        Timer1.Start()
        ListBox1.Items.Clear()
        If Deleted = 1 Then
            MsgBox("Uninstalled", MsgBoxStyle.OkOnly, "Information")
        Else
            MsgBox("One Or More Files / Directories Were Not Deleted", MsgBoxStyle.OkOnly)
        End If
        Deleted = 0
    End Sub

    ''' <summary>
    ''' Started together with Timer2, which stops it after its pass. Until then each tick (default
    ''' interval) starts Timer2 whenever ListBox1 is not empty.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' With an empty list nothing happens, and the check repeats on the next tick.
        If ListBox1.Items.Count = 0 Then
        Else
            Timer2.Start()
        End If
    End Sub

    ''' <summary>
    ''' Same as Label3_Click without the click sound.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        FolderBrowserDialog1.ShowDialog()
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
    End Sub
    ''' <summary>
    ''' Same steps as Label4_Click, except that the moves are not wrapped in Try. The first failed
    ''' move ends the handler, and TextBox1 keeps its path.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        TextBox2.Text = IO.Path.GetFileName(TextBox1.Text)
        If TextBox1.Text.Length >= 3 Then
            TextBox3.Text = TextBox1.Text.Substring(TextBox1.Text.Length - 3)
        End If
        If TextBox1.Text = "" Then
            MsgBox("Looks Like You Forgot To Browse For A Folder With Mods!", MsgBoxStyle.OkOnly, "Error")
        Else
            Dim di As New IO.DirectoryInfo(TextBox1.Text & "\")
            Dim aryFi As IO.FileInfo() = di.GetFiles()
            Dim fi As IO.FileInfo
            For Each fi In aryFi
                Dim destPath As String = IO.Path.Combine(Form1.TextBox1.Text & "\Mods Here\", fi.Name)
                IO.File.Move(fi.FullName, destPath)


                ListBox1.Items.Clear()
                Timer2.Stop()
                Timer1.Stop()
                Form1.ListBox2.Items.Clear()
                Form1.ListBox1.Items.Clear()
                Form1.Timer2.Start()
                Form1.Timer3.Start()
                Form1.Timer5.Start()
                Form1.Timer9.Start()
                Form1.Timer10.Start()
                Timer1.Start()
                ListBox1.Items.Clear()
                For Each s As String In Form1.ListBox1.Items
                    ListBox1.Items.Add(s)
                    ListBox1.Items.Remove("bink2w64.dll")
                    ListBox1.Items.Remove("d3dcompiler_46.dll")
                    ListBox1.Items.Remove("d3dcsx_46.dll")
                    ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
                    ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
                    ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
                    ListBox1.Items.Remove("$RZRFD3I.asi")
                    Timer1.Stop()
                Next
                For Each s As String In Form1.ListBox2.Items
                    ListBox1.Items.Add(s)
                    ListBox1.Items.Remove("bink2w64.dll")
                    ListBox1.Items.Remove("d3dcompiler_46.dll")
                    ListBox1.Items.Remove("d3dcsx_46.dll")
                    ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
                    ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
                    ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
                    ListBox1.Items.Remove("$RZRFD3I.asi")
                    Timer1.Stop()
                Next
            Next
            Dim di1 As New IO.DirectoryInfo(TextBox1.Text & "\")
            Dim aryDi1 As IO.DirectoryInfo() = di1.GetDirectories()
            Dim dii As IO.DirectoryInfo
            For Each dii In aryDi1
                Dim destpath As String = IO.Path.Combine(Form1.TextBox1.Text & "\Mods Here\", dii.Name)
                IO.Directory.Move(dii.FullName, destpath)

                ListBox1.Items.Clear()
                Timer2.Stop()
                Timer1.Stop()
                Form1.ListBox2.Items.Clear()
                Form1.ListBox1.Items.Clear()
                Form1.Timer2.Start()
                Form1.Timer3.Start()
                Form1.Timer5.Start()
                Form1.Timer9.Start()
                Form1.Timer10.Start()
                Timer1.Start()
                ListBox1.Items.Clear()
                For Each s As String In Form1.ListBox1.Items
                    ListBox1.Items.Add(s)
                    ListBox1.Items.Remove("bink2w64.dll")
                    ListBox1.Items.Remove("d3dcompiler_46.dll")
                    ListBox1.Items.Remove("d3dcsx_46.dll")
                    ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
                    ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
                    ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
                    ListBox1.Items.Remove("$RZRFD3I.asi")
                    Timer1.Stop()
                Next
                For Each s As String In Form1.ListBox2.Items
                    ListBox1.Items.Add(s)
                    ListBox1.Items.Remove("bink2w64.dll")
                    ListBox1.Items.Remove("d3dcompiler_46.dll")
                    ListBox1.Items.Remove("d3dcsx_46.dll")
                    ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
                    ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
                    ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
                    ListBox1.Items.Remove("$RZRFD3I.asi")
                    Timer1.Stop()
                Next
            Next
            TextBox1.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Offsets are in screen coordinates. With the form at (100, 100) and a press at (130, 110), X
    ''' = 30 and Y = 10.
    ''' </summary>
    Private Sub Panel1_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown
        X = MousePosition.X - Me.Location.X
        Y = MousePosition.Y - Me.Location.Y
    End Sub
    ''' <summary>
    ''' Close ends this form, while Label13_Click only hides it.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the offset taken on mouse-down while the left button is held. Moving the cursor to
    ''' (200, 150) puts the form at (170, 140).
    ''' </summary>
    Private Sub Panel1_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            NewPoint = MousePosition
            NewPoint.X -= X
            NewPoint.Y -= Y
            Me.Location = NewPoint
        End If
    End Sub

    Private Sub PictureBox2_MouseHover(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' SelectedPath is copied even when the dialog is cancelled. It then keeps its previous value,
    ''' which is empty before any folder was chosen, and Label4_Click reports that empty case.
    ''' </summary>
    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        FolderBrowserDialog1.ShowDialog()
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Each of Label3 to Label6 and Label13 turns black on hover and back to white in its
    ''' MouseLeave handler.
    ''' </summary>
    Private Sub Label3_MouseHover(sender As Object, e As EventArgs) Handles Label3.MouseHover
        Label3.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' TextBox2 gets the last path segment and TextBox3 the path's last three characters. For
    ''' D:\M\Pack they become "Pack" and "ack". A path shorter than three characters leaves TextBox3
    ''' unchanged, since Substring would raise for a negative start.
    ''' </summary>
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        TextBox2.Text = IO.Path.GetFileName(TextBox1.Text)
        If TextBox1.Text.Length >= 3 Then
            TextBox3.Text = TextBox1.Text.Substring(TextBox1.Text.Length - 3)
        End If
        If TextBox1.Text = "" Then
            MsgBox("Looks Like You Forgot To Browse For A Folder With Mods!", MsgBoxStyle.OkOnly, "Error")
        Else
            ' Only files directly inside the chosen folder are listed here; subfolders are moved
            ' whole in the second loop. The target comes from Form1.TextBox1, not from this form's
            ' TextBox1.
            Dim di As New IO.DirectoryInfo(TextBox1.Text & "\")
            Dim aryFi As IO.FileInfo() = di.GetFiles()
            Dim fi As IO.FileInfo
            For Each fi In aryFi
                Dim destPath As String = IO.Path.Combine(Form1.TextBox1.Text & "\Mods Here\", fi.Name)
                ' File.Move raises an error if the destination already holds that name. The
                ' message names that file, and the remaining files and folders still move.
                Try
                    IO.File.Move(fi.FullName, destPath)
                Catch ex As Exception
                    MsgBox("Failed To Move " & fi.Name, MsgBoxStyle.OkOnly, "Error")
                End Try

                ' The refresh runs after every single move, not once at the end. Form1's lists
                ' were cleared just above, so unless its timers ticked in between, the copy loops
                ' below find them empty. In that case no Stop runs, and Timer1 stays started to do
                ' the refill on a later tick.
                ListBox1.Items.Clear()
                Timer2.Stop()
                Timer1.Stop()
                Form1.ListBox2.Items.Clear()
                Form1.ListBox1.Items.Clear()
                Form1.Timer2.Start()
                Form1.Timer3.Start()
                Form1.Timer5.Start()
                Form1.Timer9.Start()
                Form1.Timer10.Start()
                Timer1.Start()
                ListBox1.Items.Clear()
                For Each s As String In Form1.ListBox1.Items
                    ListBox1.Items.Add(s)
                    ListBox1.Items.Remove("bink2w64.dll")
                    ListBox1.Items.Remove("d3dcompiler_46.dll")
                    ListBox1.Items.Remove("d3dcsx_46.dll")
                    ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
                    ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
                    ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
                    ListBox1.Items.Remove("$RZRFD3I.asi")
                    Timer1.Stop()
                Next
                For Each s As String In Form1.ListBox2.Items
                    ListBox1.Items.Add(s)
                    ListBox1.Items.Remove("bink2w64.dll")
                    ListBox1.Items.Remove("d3dcompiler_46.dll")
                    ListBox1.Items.Remove("d3dcsx_46.dll")
                    ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
                    ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
                    ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
                    ListBox1.Items.Remove("$RZRFD3I.asi")
                    Timer1.Stop()
                Next
            Next
            ' Folders are moved only after all files. Directory.Move requires the source and "Mods
            ' Here" to be on the same volume and the target name to be free; else the message names
            ' the folder.
            Dim di1 As New IO.DirectoryInfo(TextBox1.Text & "\")
            Dim aryDi1 As IO.DirectoryInfo() = di1.GetDirectories()
            Dim dii As IO.DirectoryInfo
            For Each dii In aryDi1
                Dim destpath As String = IO.Path.Combine(Form1.TextBox1.Text & "\Mods Here\", dii.Name)
                Try
                    IO.Directory.Move(dii.FullName, destpath)
                Catch ex As Exception
                    MsgBox("Failed To Move " & dii.Name, MsgBoxStyle.OkOnly, "Error")
                End Try
                ListBox1.Items.Clear()
                Timer2.Stop()
                Timer1.Stop()
                Form1.ListBox2.Items.Clear()
                Form1.ListBox1.Items.Clear()
                Form1.Timer2.Start()
                Form1.Timer3.Start()
                Form1.Timer5.Start()
                Form1.Timer9.Start()
                Form1.Timer10.Start()
                Timer1.Start()
                ListBox1.Items.Clear()
                For Each s As String In Form1.ListBox1.Items
                    ListBox1.Items.Add(s)
                    ListBox1.Items.Remove("bink2w64.dll")
                    ListBox1.Items.Remove("d3dcompiler_46.dll")
                    ListBox1.Items.Remove("d3dcsx_46.dll")
                    ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
                    ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
                    ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
                    ListBox1.Items.Remove("$RZRFD3I.asi")
                    Timer1.Stop()
                Next
                For Each s As String In Form1.ListBox2.Items
                    ListBox1.Items.Add(s)
                    ListBox1.Items.Remove("bink2w64.dll")
                    ListBox1.Items.Remove("d3dcompiler_46.dll")
                    ListBox1.Items.Remove("d3dcsx_46.dll")
                    ListBox1.Items.Remove("GFSDK_ShadowLib.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA.win64.dll")
                    ListBox1.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
                    ListBox1.Items.Remove("GPUPerfAPIDX11-x64.dll")
                    ListBox1.Items.Remove("NvPmApi.Core.win64.dll")
                    ListBox1.Items.Remove("$RZRFD3I.asi")
                    Timer1.Stop()
                Next
            Next
            ' With the path cleared, a second click without browsing again shows the
            ' forgot-to-browse message instead of moving anything.
            TextBox1.Clear()
        End If
    End Sub

    Private Sub Label3_MouseLeave(sender As Object, e As EventArgs) Handles Label3.MouseLeave
        Label3.ForeColor = Color.White

    End Sub

    Private Sub Label4_MouseHover(sender As Object, e As EventArgs) Handles Label4.MouseHover
        Label4.ForeColor = Color.Black
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        Dim SelectedItem As String
        SelectedItem = ListBox1.SelectedItem
        Dim Deleted As Integer = 0
        ' SelectedItem was read above, but nothing has used it yet, so returning here changes
        ' nothing.
        If ListBox1.SelectedIndex < 0 Then
            MsgBox("You Have To Select A File Before Proceeding", MsgBoxStyle.OkOnly, "Information")
            Return
        End If
        ' Each of the three Try blocks wraps a whole loop, and every pass uses the same selected
        ' name, so a loop only repeats one path. After a folder is deleted, the next pass raises
        ' because the folder is gone, and the Catch ends that loop with Deleted already set to 1.
        Try
            For Each item As String In Me.ListBox1.Items
                IO.Directory.Delete(Form1.TextBox1.Text & "\Mods Here\" & SelectedItem, True)
                Deleted = 1
            Next
        Catch ex As Exception
        End Try
        Try
            For Each item As String In Me.ListBox1.Items
                IO.Directory.Delete(Form1.TextBox1.Text & "\" & SelectedItem, True)
                Deleted = 1
            Next
        Catch ex As Exception
        End Try
        ' Both paths are tried in one pass, base folder first. If the first call raises, the
        ' second is skipped.
        Try
            For Each item As String In Me.ListBox1.Items
                IO.File.Delete(Form1.TextBox1.Text & "\" & SelectedItem)
                IO.File.Delete(Form1.TextBox1.Text & "\Mods Here\" & SelectedItem)
                Deleted = 1
            Next
        Catch ex As Exception
        End Try
        ' ListBox1 is cleared after Timer1.Start but before any tick, since no tick can run until
        ' this handler reaches the message box or returns.
        Form1.ListBox2.Items.Clear()
        Form1.ListBox1.Items.Clear()
        Form1.Timer2.Start()
        Form1.Timer3.Start()
        Form1.Timer5.Start()
        Form1.Timer9.Start()
        Form1.Timer10.Start()
        Timer1.Start()
        ListBox1.Items.Clear()
        If Deleted = 1 Then
            MsgBox("Uninstalled", MsgBoxStyle.OkOnly, "Information")
        Else
            MsgBox("One Or More Files / Directories Were Not Deleted", MsgBoxStyle.OkOnly)
        End If
        Deleted = 0
    End Sub

    Private Sub Label4_MouseLeave(sender As Object, e As EventArgs) Handles Label4.MouseLeave
        Label4.ForeColor = Color.White

    End Sub

    Private Sub Label5_MouseHover(sender As Object, e As EventArgs) Handles Label5.MouseHover
        Label5.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Starts the uninstall of every listed name. Timer2 does the work on its tick, and Timer3
    ''' starts Timer2 again while the list still holds names.
    ''' </summary>
    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        Timer2.Start()
        Timer3.Start()
    End Sub

    Private Sub Label5_MouseLeave(sender As Object, e As EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.White

    End Sub

    Private Sub Label6_MouseHover(sender As Object, e As EventArgs) Handles Label6.MouseHover
        Label6.ForeColor = Color.Black

    End Sub
    
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Hide keeps this instance, so ListBox1 and any running timers keep their state.
    ''' </summary>
    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        Hide()
    End Sub

    Private Sub Label6_MouseLeave(sender As Object, e As EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.White
    End Sub

    Private Sub Label13_MouseHover(sender As Object, e As EventArgs) Handles Label13.MouseHover
        Label13.ForeColor = Color.Black
    End Sub

    Private Sub Label13_MouseLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.White
    End Sub
End Class
