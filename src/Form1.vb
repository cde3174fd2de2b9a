' Runs the main window of a mod manager that turns mods on and off by moving files and folders
' between a game folder and its "Mods Here" subfolder. The game folder path lives only in
' TextBox1, which Timer1 keeps refilling from a settings text file at a fixed path, and every scan
' and move builds its paths from that text. ListBox2 lists the enabled entries at the top of the
' game folder and ListBox1 the disabled entries in "Mods Here"; one-shot scan timers fill each
' list and stop once they have added something. Click handlers move entries, then clear both lists
' and restart the scan timers so the lists are rebuilt from disk on later ticks. Other handlers
' start the launcher, compare a remote version text with a built-in one, let Panel1 drag the
' window, and close the forms when a named game process appears.
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' Scratch point reused by Panel1_MouseMove to build the new window location.
    ''' </summary>
    Dim NewPoint As New Point
    ''' <summary>
    ''' X and Y hold the cursor's offset from the window's top-left corner. Panel1_MouseDown
    ''' captures it and Panel1_MouseMove subtracts it while dragging.
    ''' </summary>
    Dim X As Integer
    Dim Y As Integer

   
    ''' <summary>
    ''' Like the other menu items, this plays the click sound without blocking (Background mode) and
    ''' then shows another form. Form2 is the form the first-run message sends the user to for
    ''' choosing the game folder.
    ''' </summary>
    Private Sub GTAVDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTAVDirectoryToolStripMenuItem.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Runs on every tick and is stopped only by Timer25, so TextBox1 mirrors the settings file's
    ''' whole text. A read failure, such as the file not existing yet, leaves the previous text in
    ''' place. Every other handler treats TextBox1.Text as the game folder path.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            TextBox1.Text = My.Computer.FileSystem.ReadAllText("C:\Users\ModControlSettings.txt")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On first run (no settings file) the window is hidden and the user is pointed to Form2. The
    ''' check happens here, before Timer8 creates an empty file on its first tick. While TextBox1 is
    ''' still empty, the scan timers started below fail and retry on each tick, so they fill the
    ''' lists once the file holds a usable folder path.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If (File.Exists("C:\users\ModControlSettings.txt")) Then
        Else
            Me.Hide()
            MsgBox("Welcome To Simple Mod Control, Please Start By Selecting Your GTA V Directory", MsgBoxStyle.OkOnly, "Information")
            Form2.Show()
            ' Timer23 acts once, on its first tick, after this branch.
            Timer23.Start()
        End If
        ' Timer4 and Timer11 are started here and never stopped in this form. The scan timers stop
        ' themselves after filling their list.
        Timer8.Start()
        Timer1.Start()
        Timer2.Start()
        Timer3.Start()
        Timer4.Start()
        Timer5.Start()
        Timer9.Start()
        Timer10.Start()
        Timer11.Start()
      
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with the names of the files directly inside "Mods Here". Stop inside the loop
    ''' does not end the loop, so every file is added in this one tick and the timer then stays
    ''' stopped. If the folder is empty or missing, or TextBox1 is not a valid path, the timer keeps
    ''' running and retries on each tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(TextBox1.Text + "\Mods Here")
                Dim filex As String = Path.GetFileName(foundFile)
                ListBox1.Items.Add(filex)
                Timer2.Stop()
            Next

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Adds the name of each .dll file at the top of the game folder to ListBox2. It follows the
    ''' same pattern as Timer2: stop once filled, retry while empty. Timer4 then removes the fixed
    ''' names that are not to be listed.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Try
            Dim files As String() = Directory.GetFiles(TextBox1.Text, "*.dll", SearchOption.TopDirectoryOnly)
            For Each filePath In files
                Dim fileName As String = Path.GetFileName(filePath)
                ListBox2.Items.Add(fileName)
                Timer3.Stop()
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Never stops, so on every tick it strips these fixed names from ListBox2, whichever scan
    ''' added them. Remove does nothing when a name is absent. A new name to keep out of the enabled
    ''' list belongs here.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        'filter listbox2
        ListBox2.Items.Remove("bink2w64.dll")
        ListBox2.Items.Remove("d3dcompiler_46.dll")
        ListBox2.Items.Remove("d3dcsx_46.dll")
        ListBox2.Items.Remove("GFSDK_ShadowLib.win64.dll")
        ListBox2.Items.Remove("GFSDK_TXAA.win64.dll")
        ListBox2.Items.Remove("GFSDK_TXAA_AlphaResolve.win64.dll")
        ListBox2.Items.Remove("GPUPerfAPIDX11-x64.dll")
        ListBox2.Items.Remove("NvPmApi.Core.win64.dll")
        ListBox2.Items.Remove("$RZRFD3I.asi")
        ListBox2.Items.Remove("Disabled Mods")
    End Sub

    ''' <summary>
    ''' Adds the top-level .asi files to ListBox2 independently of Timer3, so each extension stops
    ''' its own timer. A folder with no .asi files keeps this timer rescanning on each tick.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Try
            Dim files As String() = Directory.GetFiles(TextBox1.Text, "*.asi", SearchOption.TopDirectoryOnly)
            For Each filePath In files
                Dim fileName As String = Path.GetFileName(filePath)
                ListBox2.Items.Add(fileName)
                Timer5.Stop()
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
      
    End Sub

    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
     
    End Sub

    ''' <summary>
    ''' Makes sure the settings file exists so Timer1 has something to read, then stops after one
    ''' tick.
    ''' </summary>
    Private Sub Timer8_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        If (File.Exists("C:\Users\ModControlSettings.txt")) Then
        Else
            ' File.Create returns an open stream. Closing it at once releases the handle, so later
            ' reads of the empty file are not blocked.
            File.Create("C:\Users\ModControlSettings.txt").Close()
        End If
        Timer8.Stop()
    End Sub

    ''' <summary>
    ''' Adds to ListBox1 the folders in "Mods Here" whose names start with s; the match ignores case
    ''' on Windows. So a disabled "scripts" folder is listed beside the files from Timer2, while a
    ''' folder named "mods" is not.
    ''' </summary>
    Private Sub Timer9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer9.Tick
        Try
            Dim directories() As String = Directory.GetDirectories(TextBox1.Text + "\Mods Here", "s*")
            Dim directoryName As String
            For Each directoryName In directories
                Dim Folder As String = Path.GetFileName(directoryName)
                ListBox1.Items.Add(Folder)
                Timer9.Stop()
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Adds every top-level folder of the game folder to ListBox2. The four fixed folder names are
    ''' removed after each add, so none of them remain at the end of the loop. For example, folders
    ''' x64, scripts and update leave only scripts listed.
    ''' </summary>
    Private Sub Timer10_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer10.Tick
        Try
            Dim directories() As String = Directory.GetDirectories(TextBox1.Text)
            Dim directoryName As String
            For Each directoryName In directories
                Dim Folder As String = Path.GetFileName(directoryName)
                ListBox2.Items.Add(Folder)
                ListBox2.Items.Remove("x64")
                ListBox2.Items.Remove("Mods Here")
                ListBox2.Items.Remove("ReadMe")
                ListBox2.Items.Remove("update")
                Timer10.Stop()
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves the scripts folder and LUA.asi into "Mods Here". Each move has its own Try, so one
    ''' missing or already-present item does not stop the other. The "LUA Disabled" message appears
    ''' only when the folder move succeeds.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA V Directory", MsgBoxStyle.OkOnly, "Error")
        End If
        Try
            Directory.Move(TextBox1.Text + "\scripts", TextBox1.Text + "\Mods Here\scripts")
            MsgBox("LUA Disabled")
        Catch ex As Exception
        End Try

        Try
            File.Move(TextBox1.Text + "\LUA.asi", TextBox1.Text + "\Mods Here\LUA.asi")
        Catch ex As Exception

        End Try
        ' The lists are emptied before the scans restart because each scan only appends. Without
        ' the clear, every entry would appear twice.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        Timer2.Start()
        Timer3.Start()
        Timer5.Start()
        Timer9.Start()
        Timer10.Start()
    End Sub

    Private Sub Timer11_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer11.Tick
        Try
            ' Never stopped, so once a game folder is known the holding folder is recreated within
            ' about 100 ms (the default interval) whenever it goes missing.
            If (TextBox1.Text = "" OrElse Directory.Exists(TextBox1.Text + "\Mods Here")) Then
            Else
                Directory.CreateDirectory(TextBox1.Text + "\Mods Here")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub InstallUninstallModsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallUninstallModsToolStripMenuItem.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Reverse of Button8_Click: it brings scripts and LUA.asi back from "Mods Here" into the game
    ''' folder, each move failing quietly on its own, then rebuilds both lists.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else

            Try
                Directory.Move(TextBox1.Text + "\Mods Here\scripts", TextBox1.Text + "\scripts")
                MsgBox("LUA Enabled")
            Catch ex As Exception
            End Try
            Try
                File.Move(TextBox1.Text + "\Mods Here\LUA.asi", TextBox1.Text + "\LUA.asi")
            Catch ex As Exception

            End Try
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            Timer2.Start()
            Timer3.Start()
            Timer5.Start()
            Timer9.Start()
            Timer10.Start()
        End If
    End Sub

    Private Sub PictureBox4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Timer12.Start()
    End Sub

    Private Sub PictureBox4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer12_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer12.Tick
        Timer12.Stop()
    End Sub

    ''' <summary>
    ''' Performs the same two moves and list rebuild as Button8_Click.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA V Directory", MsgBoxStyle.OkOnly, "Error")
        End If
        Try
            Directory.Move(TextBox1.Text + "\scripts", TextBox1.Text + "\Mods Here\scripts")
            MsgBox("LUA Disabled")
        Catch ex As Exception
        End Try

        Try
            File.Move(TextBox1.Text + "\LUA.asi", TextBox1.Text + "\Mods Here\LUA.asi")
        Catch ex As Exception

        End Try
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        Timer2.Start()
        Timer3.Start()
        Timer5.Start()
        Timer9.Start()
        Timer10.Start()
    End Sub

    Private Sub PictureBox8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Timer13.Start()
    End Sub

    Private Sub PictureBox8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer13_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer13.Tick
        Timer13.Stop()
    End Sub

   
    ''' <summary>
    ''' Starts the launcher executable from the game folder. Any failure from Process.Start, such as
    ''' the file not being there, is reported with the same message.
    ''' </summary>
    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else
            Try
                System.Diagnostics.Process.Start(TextBox1.Text + "\GTAVLauncher.exe")
            Catch ex As Exception
                MsgBox("Failed To Launch, Make Sure You Select Your GTA V Directory!", MsgBoxStyle.OkOnly, "Error")
            End Try
        End If

    End Sub

    Private Sub PictureBox12_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Timer14.Start()
    End Sub

    Private Sub PictureBox12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer14_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer14.Tick
        Timer14.Stop()
    End Sub

    'Moving from listbox2 (enabled mods) to listbox1 (disabled mods), directory/file
    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else

            ' ListBoxSelect is the chosen entry of the enabled list. GetFileName on the joined
            ' path returns its last segment, which for a plain name such as "Mod.asi" is the name
            ' itself. With nothing selected, ListBoxSelect is Nothing, the path ends in a
            ' separator and modName is an empty string.
            Dim ListBoxSelect As String = ListBox2.SelectedItem
            Dim modName As String = Path.GetFileName(TextBox1.Text + "\Mods Here\" + ListBoxSelect)

            Try
                ' Stopping Timer2 keeps a disabled-folder scan that is still retrying from
                ' appending entries while the lists are edited by hand.
                Timer2.Stop()
                ListBox2.Items.Remove(modName)
                ListBox1.Items.Add(modName)
                ' Directory.Move accepts a file path as well as a folder, so this one call moves
                ' either kind of entry. The list boxes are updated before this call runs.
                Directory.Move(TextBox1.Text + "\" + ListBoxSelect, TextBox1.Text + "\Mods Here\" + ListBoxSelect)
            Catch ex As Exception
                MsgBox("Failed To Move " & ListBoxSelect, MsgBoxStyle.OkOnly, "Error")
            End Try

            Try
                Dim dirName As String = Path.GetDirectoryName(TextBox1.Text + "Mods Here\" + ListBoxSelect)
                ' For "scripts" the first Try has normally moved the folder already, so this
                ' second move finds no source and its exception is dropped.
                If (ListBoxSelect = "scripts") Then

                    Timer2.Stop()
                    ListBox2.Items.Remove(dirName)
                    Directory.Move(TextBox1.Text + "\scripts", TextBox1.Text + "\Mods Here\scripts")

                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub PictureBox14_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Timer15.Start()
    End Sub

    Private Sub PictureBox14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer15_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer15.Tick
        Timer15.Stop()
    End Sub

    'moving from listbox1 to listbox2
    Private Sub PictureBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else
            ' Moves the selected disabled entry back to the game folder, changing the lists before
            ' the move. File.Move handles files, and the extra Directory.Move handles only the
            ' scripts folder.
            Dim ListBoxSelect As String = ListBox1.SelectedItem
            Dim modName As String = Path.GetFileName(TextBox1.Text + "\Mods Here\" + ListBoxSelect)

            Try
                ListBox1.Items.Remove(modName)
                ListBox2.Items.Add(modName)
                File.Move(TextBox1.Text + "\Mods Here\" + ListBoxSelect, TextBox1.Text + "\" + ListBoxSelect)
            Catch ex As Exception

            End Try
            If (ListBoxSelect = "scripts") Then
                ' This move has no Try, so if it fails the exception leaves the handler.
                Directory.Move(TextBox1.Text + "\Mods Here\scripts", TextBox1.Text + "\scripts")
            End If
        End If
    End Sub

    Private Sub PictureBox18_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Timer16.Start()
    End Sub

    Private Sub PictureBox18_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox18_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer16_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer16.Tick
        Timer16.Stop()
    End Sub

    'enable all
    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else
            Try
                ' Moves everything in "Mods Here" into the game folder through MoveAllItemsTo. If
                ' it throws, the scan timers are not restarted and the failure message is shown.
                Dim ModDirectory As New DirectoryInfo(TextBox1.Text + "\Mods Here")
                ModDirectory.MoveAllItemsTo(TextBox1.Text)
                Timer2.Start()
                Timer3.Start()
                Timer5.Start()
                Timer9.Start()
                Timer10.Start()
            Catch ex As Exception
                MsgBox("Failed To Mod The Game", MsgBoxStyle.OkOnly, "Error")

            End Try
            ' Clearing after Start still comes before the rescans, because the form timers tick on
            ' the UI thread only after this handler returns. After a failure the lists are cleared
            ' with no rescan, so they stay empty until a refresh.
            ListBox2.Items.Clear()
            ListBox1.Items.Clear()
        End If
    End Sub

    Private Sub PictureBox23_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Timer17.Start()
    End Sub

    Private Sub PictureBox23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer17_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer17.Tick
        Timer17.Stop()
    End Sub

    'disableall
    Private Sub PictureBox26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else
            Try
                ' One Try wraps the whole loop, so the first entry File.Move rejects, such as a
                ' folder, ends this pass. The folder pass below then walks the same list again.
                For Each item As String In ListBox2.Items
                    File.Move(TextBox1.Text + "\" + item, TextBox1.Text + "\Mods Here\" + item)
                Next
            Catch ex As Exception
            End Try
            Try
                For Each item As String In ListBox2.Items
                    Directory.Move(TextBox1.Text + "\" + item, TextBox1.Text + "\Mods Here\" + item)
                Next
            Catch ex As Exception

            End Try
            Timer2.Start()
            Timer3.Start()
            Timer5.Start()
            Timer9.Start()
            Timer10.Start()
            ListBox2.Items.Clear()
            ListBox1.Items.Clear()
        End If
    End Sub

    Private Sub PictureBox26_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Timer18.Start()
    End Sub

    Private Sub PictureBox26_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox26_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer18_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer18.Tick
        Timer18.Stop()
    End Sub

    'reload
    Private Sub PictureBox30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Rebuilds both lists from disk without moving anything: it clears them, then restarts the
        ' five scan timers.
        ListBox2.Items.Clear()
        ListBox1.Items.Clear()
        Timer2.Start()
        Timer3.Start()
        Timer5.Start()
        Timer9.Start()
        Timer10.Start()
    End Sub

    Private Sub PictureBox30_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Timer19.Start()
    End Sub

    Private Sub PictureBox30_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub PictureBox30_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer19_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer19.Tick
        Timer19.Stop()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        Form4.Show()

    End Sub

    ''' <summary>
    ''' Checks for a running process with the name below. Once one exists, it closes this form and
    ''' Form2 to Form4 and stops, so it acts at most once.
    ''' </summary>
    Private Sub Timer20_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer20.Tick
        Dim processes() As Process

        processes = Process.GetProcessesByName("GTA5")

        If processes.Count > 0 Then
            Me.Close()
            Form2.Close()
            Form3.Close()
            Form4.Close()
            Timer20.Stop()
        End If
    End Sub

    Private Sub PictureBox36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form5.Show()
    End Sub

    Private Sub PictureBox36_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Timer21.Start()
    End Sub

    Private Sub PictureBox36_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox36_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer21_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer21.Tick
        Timer21.Stop()
    End Sub

   
    ''' <summary>
    ''' Stops after its first tick. If Form2 has been closed by then, this form is hidden rather
    ''' than left on screen.
    ''' </summary>
    Private Sub Timer23_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer23.Tick
        If Form2.Visible = True Then
            Form2.BringToFront()
        Else
            Me.Hide()
        End If
        Timer23.Stop()
    End Sub

    ''' <summary>
    ''' Fetches version.txt from the configured update server synchronously on the UI thread, so the
    ''' window waits for the reply. Nothing here catches errors, so a failed request or read raises
    ''' to the caller. The UpdateServer setting must end with a path separator, since the file name
    ''' is appended directly.
    ''' </summary>
    Sub CheckForUpdates()
        Dim webrequest As Net.HttpWebRequest = System.Net.HttpWebRequest.Create(My.Settings.UpdateServer & "version.txt?dl=1")
        Dim webresponse As Net.HttpWebResponse = webrequest.GetResponse
        Dim webSitecode As IO.StreamReader = New IO.StreamReader(webresponse.GetResponseStream())
        Dim update As String = webSitecode.ReadToEnd
        webSitecode.Close()
        ' The built-in version of this client. Timer25_Tick keeps its own copy, so both must be
        ' changed together.
        Dim versionstring As String = "2.1"
        ' The whole response, less surrounding white space, must equal it: "2.10" or "12.1" is
        ' not current.
        If update.Trim() = versionstring Then
            MsgBox("Your Client Is Up To Date!", MsgBoxStyle.OkOnly, "Information")
        Else
            MsgBox("Client Not Up To Date, Press OK To Update", MsgBoxStyle.OkOnly, "Information")
            ' Navigating WebBrowser1 to the installer address hands the download to the embedded
            ' browser. This method returns right after starting the navigation.
            WebBrowser1.Navigate(My.Settings.UpdateServer & "GTAV%20Mod%20Control.exe?dl=1")
        End If
    End Sub

    ''' <summary>
    ''' Starts Timer25, which waits for ProgressBar1 to reach 100 before running its own check, and
    ''' then checks at once. The two checks are independent, so both can show a message.
    ''' </summary>
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        Timer25.Start()
        CheckForUpdates()
    End Sub

    ''' <summary>
    ''' The config editor Form7 opens only once a game folder path is known.
    ''' </summary>
    Private Sub ConfigEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigEditorToolStripMenuItem.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        If (TextBox1.Text = "") Then
            MsgBox("Please Select Your GTA 5 Directory Before Proceeding", MsgBoxStyle.OkOnly, "Information")
        Else
            Form7.Show()
        End If
    End Sub

    ''' <summary>
    ''' Records where in the window the drag began, as the screen cursor position minus the window
    ''' position.
    ''' </summary>
    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        X = MousePosition.X - Me.Location.X
        Y = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub Timer22_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer22.Tick
      
    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form2.Close()
        Form3.Close()
        Form4.Close()
        Form5.Close()
        Form7.Close()
        Form8.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' While the left button is held, the window follows the cursor and keeps that offset. Example:
    ''' a window at (100, 50) pressed at (130, 60) gives an offset of (30, 10), and moving the
    ''' cursor to (200, 120) places the window at (170, 110).
    ''' </summary>
    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            NewPoint = MousePosition
            NewPoint.X -= X
            NewPoint.Y -= Y
            Me.Location = NewPoint
        End If
    End Sub

    Private Sub PictureBox13_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

   
    ''' <summary>
    ''' Reload through the label: plays the click sound, then empties both lists and restarts the
    ''' five scans so the lists are rebuilt from disk.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        ListBox2.Items.Clear()
        ListBox1.Items.Clear()
        Timer2.Start()
        Timer3.Start()
        Timer5.Start()
        Timer9.Start()
        Timer10.Start()
    End Sub

   
    Private Sub PictureBox13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each label's MouseHover and MouseLeave pair turns its text black while the pointer rests on
    ''' it and white again when it leaves.
    ''' </summary>
    Private Sub Label2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseHover
        Label2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Enables all through the label, with the same steps as PictureBox23_Click and the click sound
    ''' first.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else
            Try
                Dim ModDirectory As New DirectoryInfo(TextBox1.Text + "\Mods Here")
                ModDirectory.MoveAllItemsTo(TextBox1.Text)
                Timer2.Start()
                Timer3.Start()
                Timer5.Start()
                Timer9.Start()
                Timer10.Start()
            Catch ex As Exception
                MsgBox("Failed To Mod The Game", MsgBoxStyle.OkOnly, "Error")

            End Try
            ListBox2.Items.Clear()
            ListBox1.Items.Clear()
        End If
    End Sub

    Private Sub Label2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseLeave
        Label2.ForeColor = Color.White
    End Sub

    Private Sub Label4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseHover
        Label4.ForeColor = Color.Black
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else
            ' Files are moved first with File.Move, then folders with Directory.Move. Each item has
            ' its own Try, so a folder in the file pass, or a file already moved in the folder
            ' pass, does not stop the items after it. The catch hides which item failed.
            For Each item As String In ListBox2.Items
                Try
                    File.Move(TextBox1.Text + "\" + item, TextBox1.Text + "\Mods Here\" + item)
                Catch ex As Exception
                End Try
            Next
            For Each item As String In ListBox2.Items
                Try
                    Directory.Move(TextBox1.Text + "\" + item, TextBox1.Text + "\Mods Here\" + item)
                Catch ex As Exception

                End Try
            Next
            ' Rescans start only after both passes, and as elsewhere the clear below still runs
            ' before their first tick.
            Timer2.Start()
            Timer3.Start()
            Timer5.Start()
            Timer9.Start()
            Timer10.Start()
            ListBox2.Items.Clear()
            ListBox1.Items.Clear()
        End If
    End Sub

    Private Sub Label4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseLeave
        Label4.ForeColor = Color.White
    End Sub

    Private Sub Label5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseHover
        Label5.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Brings the scripts folder and LUA.asi back from "Mods Here" into the game folder, as
    ''' PictureBox4_Click does. "LUA Enabled" is shown only when the folder move succeeds.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else

            Try
                Directory.Move(TextBox1.Text + "\Mods Here\scripts", TextBox1.Text + "\scripts")
                MsgBox("LUA Enabled")
            Catch ex As Exception
            End Try
            Try
                File.Move(TextBox1.Text + "\Mods Here\LUA.asi", TextBox1.Text + "\LUA.asi")
            Catch ex As Exception

            End Try
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            Timer2.Start()
            Timer3.Start()
            Timer5.Start()
            Timer9.Start()
            Timer10.Start()
        End If
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.White
    End Sub

    Private Sub Label6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseHover
        Label6.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Moves the scripts folder and LUA.asi into "Mods Here". Here an empty path ends the handler
    ''' before any move.
    ''' </summary>
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA V Directory", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If
        Try
            Directory.Move(TextBox1.Text + "\scripts", TextBox1.Text + "\Mods Here\scripts")
            MsgBox("LUA Disabled")
        Catch ex As Exception
        End Try

        Try
            File.Move(TextBox1.Text + "\LUA.asi", TextBox1.Text + "\Mods Here\LUA.asi")
        Catch ex As Exception

        End Try
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        Timer2.Start()
        Timer3.Start()
        Timer5.Start()
        Timer9.Start()
        Timer10.Start()
    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.White
    End Sub

    Private Sub Label7_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseHover
        Label7.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Disables the selected enabled entry with the same steps as PictureBox14_Click. The lists are
    ''' changed first, then one Directory.Move handles a file or a folder, with a message naming the
    ''' entry if it fails.
    ''' </summary>
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else

            Dim ListBoxSelect As String = ListBox2.SelectedItem
            Dim modName As String = Path.GetFileName(TextBox1.Text + "\Mods Here\" + ListBoxSelect)

            Try
                Timer2.Stop()
                ListBox2.Items.Remove(modName)
                ListBox1.Items.Add(modName)
                Directory.Move(TextBox1.Text + "\" + ListBoxSelect, TextBox1.Text + "\Mods Here\" + ListBoxSelect)
            Catch ex As Exception
                MsgBox("Failed To Move " & ListBoxSelect, MsgBoxStyle.OkOnly, "Error")
            End Try

            Try
                ' Reached for "scripts" after the first move. With the folder already gone, its
                ' second Directory.Move throws and is ignored.
                Dim dirName As String = Path.GetDirectoryName(TextBox1.Text + "Mods Here\" + ListBoxSelect)
                If (ListBoxSelect = "scripts") Then

                    Timer2.Stop()
                    ListBox2.Items.Remove(dirName)
                    Directory.Move(TextBox1.Text + "\scripts", TextBox1.Text + "\Mods Here\scripts")

                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub Label7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseLeave
        Label7.ForeColor = Color.White
    End Sub

    Private Sub Label8_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseHover
        Label8.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Enables the selected disabled entry; the comment below covers how files and the scripts
    ''' folder are told apart.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else
            Dim ListBoxSelect As String = ListBox1.SelectedItem
            Dim modName As String = Path.GetFileName(TextBox1.Text + "\Mods Here\" + ListBoxSelect)

            ' The lists change only after a move succeeds, and a failed move shows a message that
            ' names the item, as in Label8_Click. File.Move takes only files, and the scripts
            ' folder is moved by the step below.
            Try
                File.Move(TextBox1.Text + "\Mods Here\" + ListBoxSelect, TextBox1.Text + "\" + ListBoxSelect)
                ListBox1.Items.Remove(modName)
                ListBox2.Items.Add(modName)
            Catch ex As Exception
                ' Holding back the message for "scripts" keeps the expected File.Move failure on
                ' that folder from showing an error before the folder move runs.
                If (ListBoxSelect <> "scripts") Then MsgBox("Failed To Move " & ListBoxSelect, MsgBoxStyle.OkOnly, "Error")
            End Try
            If (ListBoxSelect = "scripts") Then
                Try
                    Directory.Move(TextBox1.Text + "\Mods Here\scripts", TextBox1.Text + "\scripts")
                    ListBox1.Items.Remove(modName)
                    ListBox2.Items.Add(modName)
                Catch ex As Exception
                    MsgBox("Failed To Move " & ListBoxSelect, MsgBoxStyle.OkOnly, "Error")
                End Try
            End If
        End If
    End Sub

    Private Sub Label8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave
        Label8.ForeColor = Color.White
    End Sub

    Private Sub Label9_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseHover
        Label9.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same launcher start as PictureBox12_Click, with the click sound.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        If (TextBox1.Text = "") Then
            MsgBox("You Have To Select The Path To Your GTA 5 Directory", MsgBoxStyle.OkOnly, "Error")
        Else
            Try
                System.Diagnostics.Process.Start(TextBox1.Text + "\GTAVLauncher.exe")
            Catch ex As Exception
                MsgBox("Failed To Launch, Make Sure You Select Your GTA V Directory!", MsgBoxStyle.OkOnly, "Error")
            End Try
        End If

    End Sub

    Private Sub Label9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.White
    End Sub

    Private Sub Label10_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseHover
        Label10.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Plays the click sound and shows Form5, as PictureBox36_Click does without sound.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        My.Computer.Audio.Play(My.Resources.press, AudioPlayMode.Background)
        Form5.Show()
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        Label10.ForeColor = Color.White
    End Sub

    Private Sub Label11_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseHover
        Label11.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Unlike CheckForUpdates, this copy closes the form when the client is current.
    ''' </summary>
    Private Sub Timer25_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer25.Tick

        ' Every tick is a no-op until the bar reads 100; then the check runs once. Stopping Timer1
        ' freezes TextBox1 at its current path.
        If ProgressBar1.Value = 100 Then
            Timer1.Stop()
            Timer25.Stop()

            If ProgressBar1.Value = 100 Then
                ' Same request and trimmed comparison as CheckForUpdates. Both timers are already
                ' stopped, so a failure here is not retried.
                Dim webrequest As Net.HttpWebRequest = System.Net.HttpWebRequest.Create(My.Settings.UpdateServer & "version.txt?dl=1")
                Dim webresponse As Net.HttpWebResponse = webrequest.GetResponse
                Dim webSitecode As IO.StreamReader = New IO.StreamReader(webresponse.GetResponseStream())
                Dim update As String = webSitecode.ReadToEnd
                webSitecode.Close()
                Dim versionstring As String = "2.1"
                If update.Trim() = versionstring Then
                    MsgBox("Your Client Is Up To Date!", MsgBoxStyle.OkOnly, "Information")
                    ' The form closes only after the up-to-date message. On the other branch it
                    ' stays open while WebBrowser1 starts the download.
                    Me.Close()
                Else
                    MsgBox("Client Not Up To Date, Press OK To Update", MsgBoxStyle.OkOnly, "Information")
                    WebBrowser1.Navigate(My.Settings.UpdateServer & "GTAV%20Mod%20Control.exe?dl=1")
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Closes each secondary form and then this one, the same as PictureBox13_Click.
    ''' </summary>
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        Form2.Close()
        Form3.Close()
        Form4.Close()
        Form5.Close()
        Form7.Close()
        Form8.Close()
        Me.Close()
    End Sub

  
    Private Sub Label11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.White
    End Sub

    Private Sub Label13_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseHover
        Label13.ForeColor = Color.Black
    End Sub

    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.White
    End Sub
End Class
