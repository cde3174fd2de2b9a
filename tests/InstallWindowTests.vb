''' <summary>
''' Form3, "Install / Uninstall Mods", opened from the main window's menu.
''' </summary>
Public Class InstallWindowTests
    ''' <summary>
    ''' Opens Form3 through the menu as a user would, and Settle lets its timers fill the lists
    ''' before the test reads them.
    ''' </summary>
    Private Shared Function OpenInstallWindow() As GTAV_MOD_CONTROL.Form3
        StartMain().InstallUninstallModsToolStripMenuItem.PerformClick()
        Settle()
        Return Forms.Form3
    End Function

    <Fact>
    Sub BrowsePutsTheChosenFolderInTheBox()
        RunUi(Sub()
                  Dim pack = NewGame()
                  Dim install = OpenInstallWindow()
                  ' Set beforehand because Answer closes the dialog as soon as it opens; the test
                  ' expects the chosen path to reach the box whatever the dialog returns.
                  install.FolderBrowserDialog1.SelectedPath = pack
                  Answer(Sub() ClickOn(install.Label3))
                  Assert.Equal(pack, install.TextBox1.Text)
              End Sub)
    End Sub

    <Fact>
    Sub InstallMovesTheFolderContentsIntoTheHoldingFolder()
        RunUi(Sub()
                  Dim game = NewGame("Mods Here/")
                  Dim install = OpenInstallWindow()
                  Dim pack = Path.Combine(game, "pack")
                  ' The pack holds both a subfolder and a file, so the test expects both kinds of
                  ' item to move.
                  Directory.CreateDirectory(Path.Combine(pack, "scripts"))
                  File.WriteAllText(Path.Combine(pack, "new.asi"), "")
                  install.TextBox1.Text = pack
                  ClickOn(install.Label4)
                  Settle()
                  Assert.True(File.Exists(Path.Combine(game, "Mods Here", "new.asi")))
                  Assert.True(Directory.Exists(Path.Combine(game, "Mods Here", "scripts")))
                  ' The test expects Install to empty the pack but keep the pack folder itself,
                  ' then clear the box and refresh Form1's held list.
                  Assert.Empty(Directory.GetFileSystemEntries(pack))
                  Assert.Equal("", install.TextBox1.Text)
                  Assert.Equal({"new.asi", "scripts"}, Items(Forms.Form1.ListBox1))
              End Sub)
    End Sub

    <Fact>
    Sub InstallOfATakenNameSaysSoAndMovesTheRest()
        RunUi(Sub()
                  ' a.asi is already in Mods Here, so the test expects its move to fail with a
                  ' message naming it while z.asi and sub still move: the error stays with that
                  ' item and does not stop the rest.
                  Dim game = NewGame("Mods Here/a.asi", "pack/a.asi", "pack/z.asi", "pack/sub/")
                  Dim install = OpenInstallWindow()
                  install.TextBox1.Text = Path.Combine(game, "pack")
                  Assert.Equal({"Failed To Move a.asi"}, Answer(Sub() ClickOn(install.Label4)))
                  Assert.True(File.Exists(Path.Combine(game, "pack", "a.asi")))
                  Assert.True(File.Exists(Path.Combine(game, "Mods Here", "z.asi")))
                  Assert.True(Directory.Exists(Path.Combine(game, "Mods Here", "sub")))
              End Sub)
    End Sub

    <Fact>
    Sub InstallWithoutFolderAsksForOne()
        RunUi(Sub()
                  NewGame()
                  Dim install = OpenInstallWindow()
                  ' An empty box must give exactly this one message.
                  Assert.Equal({"Looks Like You Forgot To Browse For A Folder With Mods!"}, Answer(Sub() ClickOn(install.Label4)))
              End Sub)
    End Sub

    <Fact>
    Sub UninstallSelectedDeletesTheChosenMod()
        RunUi(Sub()
                  Dim game = NewGame("Mods Here/a.asi", "b.asi")
                  Dim install = OpenInstallWindow()
                  ' The test expects the list to join held and enabled mods: a.asi comes from Mods
                  ' Here and b.asi from the game folder.
                  Assert.Equal({"a.asi", "b.asi"}, Items(install.ListBox1))
                  install.ListBox1.SelectedItem = "a.asi"
                  Assert.Equal({"Uninstalled"}, Answer(Sub() ClickOn(install.Label5)))
                  Assert.False(File.Exists(Path.Combine(game, "Mods Here", "a.asi")))
                  Assert.True(File.Exists(Path.Combine(game, "b.asi")))
                  Assert.Equal({"b.asi"}, Items(install.ListBox1))
              End Sub)
    End Sub

    <Fact>
    Sub UninstallSelectedWithoutChoiceAsksForOne()
        RunUi(Sub()
                  Dim game = NewGame("a.asi")
                  Dim install = OpenInstallWindow()
                  ' With no choice the click gives the message and leaves the game file in place.
                  Assert.Equal({"You Have To Select A File Before Proceeding"}, Answer(Sub() ClickOn(install.Label5)))
                  Assert.True(File.Exists(Path.Combine(game, "a.asi")))
              End Sub)
    End Sub

    <Fact>
    Sub UninstallAllAfterAnInstallDeletesEveryListedModButTheGameFiles()
        RunUi(Sub()
                  ' The test expects Uninstall All to remove a.asi, scripts, b.dll, mymod and the
                  ' newly installed c.asi, and to keep bink2w64.dll, x64 and the emptied Mods
                  ' Here.
                  Dim game = NewGame("Mods Here/a.asi", "Mods Here/scripts/x.lua", "b.dll", "mymod/", "bink2w64.dll", "x64/")
                  Dim install = OpenInstallWindow()
                  ' The pack lies outside the game folder so that it adds no entry to the folder
                  ' contents checked below.
                  Dim pack = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "pack-" & Guid.NewGuid().ToString("N"))).FullName
                  File.WriteAllText(Path.Combine(pack, "c.asi"), "")
                  install.TextBox1.Text = pack
                  Answer(Sub() ClickOn(install.Label4))
                  Assert.Equal({"Uninstalled"}, Answer(Sub() ClickOn(install.Label6)))
                  Assert.Empty(Directory.GetFileSystemEntries(Path.Combine(game, "Mods Here")))
                  ' Names are sorted so the check does not depend on directory order.
                  Assert.Equal({"bink2w64.dll", "Mods Here", "x64"}, Directory.GetFileSystemEntries(game).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(s) s).ToArray())
                  Assert.Empty(Items(install.ListBox1))
              End Sub)
    End Sub

    <Fact>
    Sub UninstallAllRunsOnceSoALaterInstallStays()
        RunUi(Sub()
                  Dim game = NewGame("Mods Here/a.asi")
                  Dim install = OpenInstallWindow()
                  ' Uninstall All must act only on its own click: the later install must bring no
                  ' message, and new.asi must stay in Mods Here.
                  Assert.Equal({"Uninstalled"}, Answer(Sub() ClickOn(install.Label6)))
                  Dim pack = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "pack-" & Guid.NewGuid().ToString("N"))).FullName
                  File.WriteAllText(Path.Combine(pack, "new.asi"), "")
                  install.TextBox1.Text = pack
                  Assert.Empty(Answer(Sub() ClickOn(install.Label4)))
                  Assert.True(File.Exists(Path.Combine(game, "Mods Here", "new.asi")))
              End Sub)
    End Sub

    <Fact>
    Sub XHidesTheWindow()
        RunUi(Sub()
                  NewGame()
                  Dim install = OpenInstallWindow()
                  ClickOn(install.Label13)
                  Assert.False(install.Visible)
                  ' X hides the window: it is no longer visible but is not disposed.
                  Assert.False(install.IsDisposed)
              End Sub)
    End Sub
End Class
