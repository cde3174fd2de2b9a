Imports System.Net

''' <summary>
''' "Check For Updates" against the stand-in update server, and "Launch GTA V" against the stand-in
''' launcher, both from stubs/.
''' </summary>
Public Class UpdateAndLaunchTests
    ''' <summary>
    ''' Serves a folder holding version.txt on 127.0.0.1, as stubs/update-server is served, points
    ''' the setting UpdateServer at it and returns the answer to Check For Updates.
    ''' </summary>
    Private Shared Function CheckForUpdatesAgainst(version As String) As List(Of String)
        ' The folder returned by NewGame receives a version.txt whose whole text is the version
        ' under test.
        Dim served = NewGame("version.txt")
        File.WriteAllText(Path.Combine(served, "version.txt"), version)
        ' Binding to port 0 makes the OS choose a free loopback port; the listener is stopped
        ' right away so http.server can bind that same number.
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        ' Redirecting standard output and error requires UseShellExecute False and keeps the
        ' server's request log out of the test console.
        Dim server = Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory " & served) With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        Try
            Dim url = "http://127.0.0.1:" & port & "/"
            ' The server needs time to start, so the file is fetched up to 50 times, 100 ms apart
            ' (about five seconds). Each WebException triggers another try, and the first success
            ' leaves the loop.
            For attempt = 1 To 50
                Try
                    Using client As New WebClient()
                        client.DownloadString(url & "version.txt")
                    End Using
                    Exit For
                Catch ex As WebException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            ' The setting is written before StartMain and the click, so the check uses the stub
            ' server's URL.
            GTAV_MOD_CONTROL.My.MySettings.Default("UpdateServer") = url
            Dim main = StartMain()
            Return Answer(Sub() main.CheckForUpdatesToolStripMenuItem.PerformClick())
        Finally
            ' The server process is killed whether the click returned normally or threw.
            server.Kill()
        End Try
    End Function

    <Fact>
    Sub CheckForUpdatesWithTheSameVersionSaysUpToDate()
        ' The test expects "2.1" to match the client's own version.
        RunUi(Sub() Assert.Equal({"Your Client Is Up To Date!"}, CheckForUpdatesAgainst("2.1")))
    End Sub

    <Fact>
    Sub CheckForUpdatesWithAnotherVersionOffersTheUpdate()
        ' Any version other than the client's, such as "3.0", is expected to bring the update
        ' prompt.
        RunUi(Sub() Assert.Equal({"Client Not Up To Date, Press OK To Update"}, CheckForUpdatesAgainst("3.0")))
    End Sub

    <Fact>
    Sub LaunchStartsTheGame()
        RunUi(Sub()
                  Dim game = NewGame()
                  File.Copy(RepoFile("stubs/GTAVLauncher.exe"), Path.Combine(game, "GTAVLauncher.exe"))
                  Dim main = StartMain()
                  Try
                      Assert.Empty(Answer(Sub() ClickOn(main.Label10)))
                      ' The launch shows no message, but GTA5 may appear later, so the wait comes
                      ' before the assert.
                      PumpUntil(Function() Process.GetProcessesByName("GTA5").Any())
                      Assert.NotEmpty(Process.GetProcessesByName("GTA5"))
                  Finally
                      ' EndGta5 runs even when an assert fails, so no GTA5 process carries over
                      ' into other tests.
                      EndGta5()
                  End Try
              End Sub)
    End Sub

    <Fact>
    Sub LaunchWithoutLauncherSaysItFailed()
        RunUi(Sub()
                  NewGame()
                  Dim main = StartMain()
                  ' The game folder exists but holds no GTAVLauncher.exe.
                  Assert.Equal({"Failed To Launch, Make Sure You Select Your GTA V Directory!"}, Answer(Sub() ClickOn(main.Label10)))
              End Sub)
    End Sub

    <Fact>
    Sub LaunchWithoutGameFolderAsksForIt()
        RunUi(Sub()
                  NoGame()
                  Dim main = StartMain()
                  Assert.Equal({"You Have To Select The Path To Your GTA 5 Directory"}, Answer(Sub() ClickOn(main.Label10)))
              End Sub)
    End Sub
End Class
