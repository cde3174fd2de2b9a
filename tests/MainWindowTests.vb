<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Form1, the main window: its start and the actions on its two lists.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Sub FirstRunWelcomesAndAsksForTheGameFolder()
        RunUi(Sub()
                  ' Deleting the settings file gives the state of a first run.
                  SaveGame(Nothing)
                  ' Showing Form1 must give exactly the welcome message and then show Form2; the
                  ' settings file exists afterwards, so the start creates it.
                  Dim texts = Answer(Sub() Forms.Form1.Show())
                  Assert.Equal({"Welcome To Simple Mod Control, Please Start By Selecting Your GTA V Directory"}, texts)
                  Assert.True(Forms.Form2.Visible)
                  Assert.True(File.Exists(SettingsFile))
              End Sub)
    End Sub

    <Fact>
    Sub StartWithSavedFolderListsBothFolders()
        RunUi(Sub()
                  ' The names test the list filters: from Mods Here only off.asi and scripts are
                  ' expected, not the other folder, and from the game folder only mymod, on.asi
                  ' and on.dll, not bink2w64.dll, the second .asi, notes.txt or the x64, update
                  ' and ReadMe folders.
                  Dim game = NewGame("Mods Here/off.asi", "Mods Here/scripts/", "Mods Here/other/", "on.dll", "on.asi", "bink2w64.dll", "$RZRFD3I.asi", "notes.txt", "x64/", "update/", "ReadMe/", "mymod/")
                  Dim main = StartMain()
                  Assert.Equal(game, main.TextBox1.Text)
                  Assert.Equal({"off.asi", "scripts"}, Items(main.ListBox1))
                  Assert.Equal({"mymod", "on.asi", "on.dll"}, Items(main.ListBox2))
              End Sub)
    End Sub

    <Fact>
    Sub ReloadMakesTheHoldingFolderAndListsNewMods()
        RunUi(Sub()
                  Dim game = NewGame("on.dll")
                  Dim main = StartMain()
                  ' Starting makes Mods Here when it is missing.
                  Assert.True(Directory.Exists(Path.Combine(game, "Mods Here")))
                  File.WriteAllText(Path.Combine(game, "Mods Here", "new.asi"), "")
                  File.WriteAllText(Path.Combine(game, "late.asi"), "")
                  ' Files written after the start are expected to show up only after a click on
                  ' Label2, the reload.
                  ClickOn(main.Label2)
                  Settle()
                  Assert.Equal({"new.asi"}, Items(main.ListBox1))
                  Assert.Equal({"late.asi", "on.dll"}, Items(main.ListBox2))
              End Sub)
    End Sub

    <Fact>
    Sub EnableAllMovesEveryDisabledModIntoTheGame()
        RunUi(Sub()
                  Dim game = NewGame("Mods Here/a.asi", "Mods Here/b.dll", "Mods Here/scripts/x.lua")
                  Dim main = StartMain()
                  ClickOn(main.Label4)
                  Settle()
                  ' Folders move with their contents, so scripts/x.lua arrives in the game folder.
                  Assert.True(File.Exists(Path.Combine(game, "scripts", "x.lua")))
                  Assert.Empty(Items(main.ListBox1))
                  Assert.Equal({"a.asi", "b.dll", "scripts"}, Items(main.ListBox2))
              End Sub)
    End Sub

    <Fact>
    Sub EnableAllFailsWhenANameIsAlreadyInTheGame()
        RunUi(Sub()
                  Dim game = NewGame("Mods Here/a.asi", "a.asi")
                  Dim main = StartMain()
                  ' a.asi in both places makes the move fail: the test expects exactly one
                  ' message, and the held copy stays.
                  Assert.Equal({"Failed To Mod The Game"}, Answer(Sub() ClickOn(main.Label4)))
                  Assert.True(File.Exists(Path.Combine(game, "Mods Here", "a.asi")))
              End Sub)
    End Sub

    <Fact>
    Sub DisableAllMovesEveryEnabledFileAndFolder()
        RunUi(Sub()
                  Dim game = NewGame("a.asi", "b.dll", "scripts/x.lua", "mymod/", "bink2w64.dll", "x64/")
                  Dim main = StartMain()
                  ClickOn(main.Label5)
                  Settle()
                  ' mymod is moved into Mods Here but is not expected in ListBox1, which, as the
                  ' start test shows, lists only some names; bink2w64.dll and x64 stay in the game
                  ' folder.
                  Assert.Equal({"a.asi", "b.dll", "scripts"}, Items(main.ListBox1))
                  Assert.Empty(Items(main.ListBox2))
                  Assert.True(Directory.Exists(Path.Combine(game, "Mods Here", "mymod")))
                  Assert.True(File.Exists(Path.Combine(game, "bink2w64.dll")))
                  Assert.True(Directory.Exists(Path.Combine(game, "x64")))
              End Sub)
    End Sub

    <Fact>
    Sub EnableLuaMovesScriptsAndLoaderIntoTheGame()
        RunUi(Sub()
                  Dim game = NewGame("Mods Here/scripts/x.lua", "Mods Here/LUA.asi")
                  Dim main = StartMain()
                  ' LUA.asi and the scripts folder move together, and both appear in the enabled
                  ' list.
                  Assert.Equal({"LUA Enabled"}, Answer(Sub() ClickOn(main.Label6)))
                  Assert.True(File.Exists(Path.Combine(game, "scripts", "x.lua")))
                  Assert.Equal({"LUA.asi", "scripts"}, Items(main.ListBox2))
              End Sub)
    End Sub

    <Fact>
    Sub DisableLuaMovesScriptsAndLoaderIntoTheHoldingFolder()
        RunUi(Sub()
                  Dim game = NewGame("scripts/x.lua", "LUA.asi", "Mods Here/")
                  Dim main = StartMain()
                  ' Both the loader and scripts go to Mods Here and appear in the held list.
                  Assert.Equal({"LUA Disabled"}, Answer(Sub() ClickOn(main.Label7)))
                  Assert.True(File.Exists(Path.Combine(game, "Mods Here", "scripts", "x.lua")))
                  Assert.Equal({"LUA.asi", "scripts"}, Items(main.ListBox1))
              End Sub)
    End Sub

    <Fact>
    Sub DisableLuaWithoutGameFolderOnlyAsksForIt()
        RunUi(Sub()
                  ' With an empty saved folder, the click must give only the request for the game
                  ' folder.
                  NoGame()
                  Dim main = StartMain()
                  Assert.Equal({"You Have To Select The Path To Your GTA V Directory"}, Answer(Sub() ClickOn(main.Label7)))
              End Sub)
    End Sub

    <Fact>
    Sub EnableSelectedMovesTheChosenMod()
        RunUi(Sub()
                  Dim game = NewGame("Mods Here/a.asi", "Mods Here/b.asi")
                  Dim main = StartMain()
                  ' Setting SelectedItem selects the entry as a user's click would.
                  main.ListBox1.SelectedItem = "a.asi"
                  ' Called without Answer: a message box here would block the test thread, so the
                  ' click must show none.
                  ClickOn(main.Label9)
                  Assert.True(File.Exists(Path.Combine(game, "a.asi")))
                  Assert.True(File.Exists(Path.Combine(game, "Mods Here", "b.asi")))
                  Assert.Equal({"b.asi"}, Items(main.ListBox1))
                  Assert.Equal({"a.asi"}, Items(main.ListBox2))
              End Sub)
    End Sub

    <Fact>
    Sub EnableSelectedScriptsAlreadyInTheGameSaysItFailed()
        RunUi(Sub()
                  Dim game = NewGame("Mods Here/scripts/x.lua", "scripts/y.lua")
                  Dim main = StartMain()
                  main.ListBox1.SelectedItem = "scripts"
                  ' A scripts folder already in the game makes the move fail; the held folder and
                  ' the list stay as they were.
                  Assert.Equal({"Failed To Move scripts"}, Answer(Sub() ClickOn(main.Label9)))
                  Assert.True(File.Exists(Path.Combine(game, "Mods Here", "scripts", "x.lua")))
                  Assert.Equal({"scripts"}, Items(main.ListBox1))
              End Sub)
    End Sub

    <Fact>
    Sub DisableSelectedMovesTheChosenMod()
        RunUi(Sub()
                  ' mymod holds a file so that the test sees the folder moved with its contents.
                  Dim game = NewGame("a.asi", "mymod/x.txt", "Mods Here/")
                  Dim main = StartMain()
                  main.ListBox2.SelectedItem = "mymod"
                  ClickOn(main.Label8)
                  Assert.True(File.Exists(Path.Combine(game, "Mods Here", "mymod", "x.txt")))
                  Assert.True(File.Exists(Path.Combine(game, "a.asi")))
                  Assert.Equal({"a.asi"}, Items(main.ListBox2))
              End Sub)
    End Sub

    <Fact>
    Sub DraggingTheTopBarMovesTheWindow()
        RunUi(Sub()
                  NewGame()
                  Dim main = StartMain()
                  Dim start = main.Location
                  ' The handlers read MousePosition rather than the event's coordinates, so the
                  ' real cursor is moved before each raised event, and Pump lets it take effect.
                  Cursor.Position = New Point(start.X + 50, start.Y + 20)
                  Pump(100)
                  Raise(main.Panel1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 20, 0))
                  Cursor.Position = New Point(start.X + 90, start.Y + 50)
                  Pump(100)
                  Raise(main.Panel1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 90, 50, 0))
                  ' Pressed at +50,+20 and dragged to +90,+50, the window moves by 40,30 and keeps
                  ' the cursor offset.
                  Assert.Equal(New Point(start.X + 40, start.Y + 30), main.Location)
              End Sub)
    End Sub

    <Fact>
    Sub XClosesTheProgram()
        RunUi(Sub()
                  NewGame()
                  Dim main = StartMain()
                  ' Form2 is opened first so that the check covers closing every window, not just
                  ' Form1.
                  main.GTAVDirectoryToolStripMenuItem.PerformClick()
                  ClickOn(main.Label13)
                  Assert.True(main.IsDisposed)
                  Assert.Empty(Application.OpenForms)
              End Sub)
    End Sub

    <Fact>
    Sub HelpShowsTheHelpWindow()
        RunUi(Sub()
                  NewGame()
                  Dim main = StartMain()
                  ' Label11 is the help button.
                  ClickOn(main.Label11)
                  Assert.True(Forms.Form5.Visible)
              End Sub)
    End Sub
End Class
