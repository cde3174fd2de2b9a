''' <summary>
''' The windows opened from the main window's menu: "GTA V Directory" (Form2), "Options" (Form4) and
''' "Config Editor" (Form7).
''' </summary>
Public Class OtherWindowsTests
    <Fact>
    Sub SavingTheGameFolderOnAFirstRunFillsTheMainWindow()
        RunUi(Sub()
                  Dim game = NewGame("on.asi", "Mods Here/off.asi")
                  ' The folder exists but the settings file is deleted, so the start runs as a
                  ' first run.
                  SaveGame(Nothing)
                  Dim main = Forms.Form1
                  ' Answer closes the welcome message that a first run shows.
                  Answer(Sub() main.Show())
                  ' A trailing "\" checks that saving trims it: the file must hold the folder
                  ' without it.
                  Forms.Form2.TextBox1.Text = game & "\"
                  ClickOn(Forms.Form2.Label4)
                  Settle()
                  Assert.Equal(game, File.ReadAllText(SettingsFile))
                  Assert.True(main.Visible)
                  Assert.False(Forms.Form2.Visible)
                  ' The lists come from the timers that Save starts on Form1.
                  Assert.Equal({"off.asi"}, Items(main.ListBox1))
                  Assert.Equal({"on.asi"}, Items(main.ListBox2))
              End Sub)
    End Sub

    <Fact>
    Sub SavingNoGameFolderAsksForIt()
        RunUi(Sub()
                  Dim game = NewGame()
                  StartMain().GTAVDirectoryToolStripMenuItem.PerformClick()
                  Assert.Equal({"You Have To Select The Path To Your GTA V Directory"}, Answer(Sub() ClickOn(Forms.Form2.Label4)))
                  ' The empty box leaves the settings file unchanged.
                  Assert.Equal(game, File.ReadAllText(SettingsFile))
              End Sub)
    End Sub

    Private Shared Sub RunGta5(closeOption As Boolean, expectClosed As Boolean)
        RunUi(Sub()
                  NewGame()
                  Dim main = StartMain()
                  main.OptionsToolStripMenuItem.PerformClick()
                  ' Checking first and then setting closeOption makes the change handler run: with
                  ' False, the second set stops the timer that the first started.
                  Forms.Form4.CheckBox1.Checked = True
                  Forms.Form4.CheckBox1.Checked = closeOption
                  Dim game5 = Path.Combine(Path.GetTempPath(), "GTA5")
                  ' A copy of /bin/sleep named GTA5 gives a process of that name that runs for 30
                  ' seconds.
                  File.Copy("/bin/sleep", game5, True)
                  Try
                      Process.Start(game5, "30")
                      ' Waits up to ten seconds for the close, or one second to show that the
                      ' window stays.
                      If expectClosed Then PumpUntil(Function() main.IsDisposed) Else Pump(1000)
                      Assert.Equal(expectClosed, main.IsDisposed)
                  Finally
                      ' The GTA5 process is ended even when an assertion fails, so none outlives
                      ' the test.
                      EndGta5()
                  End Try
              End Sub)
    End Sub

    <Fact>
    Sub CloseWhenGtaStartsClosesTheProgramOnceTheGameRuns()
        RunGta5(True, True)
    End Sub

    <Fact>
    Sub WithoutCloseWhenGtaStartsTheProgramStaysOpen()
        RunGta5(False, False)
    End Sub

    <Fact>
    Sub ConfigEditorWithoutGameFolderAsksForIt()
        RunUi(Sub()
                  NoGame()
                  Dim main = StartMain()
                  ' With no game folder the menu gives this message and opens no Config Editor.
                  Assert.Equal({"Please Select Your GTA 5 Directory Before Proceeding"}, Answer(Sub() main.ConfigEditorToolStripMenuItem.PerformClick()))
                  Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is GTAV_MOD_CONTROL.Form7)
              End Sub)
    End Sub

    <Fact>
    Sub ConfigEditorSavesTheChosenFile()
        RunUi(Sub()
                  ' NewGame writes each file's name as its content, so b.ini showing "b.ini"
                  ' proves that file was read; d.ini lies in Mods Here and is not listed.
                  Dim game = NewGame("a.ini", "b.ini", "c.txt", "Mods Here/d.ini")
                  StartMain().ConfigEditorToolStripMenuItem.PerformClick()
                  Dim editor = Forms.Form7
                  Assert.Equal({"a.ini", "b.ini"}, Items(editor.ListBox1))
                  editor.ListBox1.SelectedItem = "b.ini"
                  Assert.Equal("b.ini", editor.TextBox1.Text)
                  editor.TextBox1.Text = "[new]"
                  Assert.Equal({"Saved"}, Answer(Sub() ClickOn(editor.Label4)))
                  ' Only the chosen file is rewritten, and a.ini keeps its content.
                  Assert.Equal("[new]", File.ReadAllText(Path.Combine(game, "b.ini")))
                  Assert.Equal("a.ini", File.ReadAllText(Path.Combine(game, "a.ini")))
              End Sub)
    End Sub

    <Fact>
    Sub ConfigEditorSaveWithoutChoiceAsksForAFile()
        RunUi(Sub()
                  Dim game = NewGame("a.ini")
                  StartMain().ConfigEditorToolStripMenuItem.PerformClick()
                  Forms.Form7.TextBox1.Text = "[new]"
                  ' With no choice the click gives the message and leaves the file unchanged.
                  Assert.Equal({"You Have To Select A File Before Proceeding"}, Answer(Sub() ClickOn(Forms.Form7.Label4)))
                  Assert.Equal("a.ini", File.ReadAllText(Path.Combine(game, "a.ini")))
              End Sub)
    End Sub
End Class
