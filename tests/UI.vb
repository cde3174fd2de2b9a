Imports System.Reflection

''' <summary>
''' Drives the program's forms as a user does: clicks, pumped timers, answered message boxes, and a
''' game folder made for each test.
''' </summary>
Module UI
    ''' <summary>
    ''' The working folder prepared by stubs/prepare-workdir.sh holds the settings file here.
    ''' </summary>
    Public Const SettingsFile As String = "C:/Users/ModControlSettings.txt"

    ''' <summary>
    ''' Runs a test on a thread of its own, as My.Forms' default instances are per thread: every
    ''' test gets new forms, and all its windows are closed at its end.
    ''' </summary>
    Sub RunUi(body As Action)
        Dim failure As Exception = Nothing
        Dim th As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        f.Dispose()
                    Next
                End Try
            End Sub)
        th.SetApartmentState(Threading.ApartmentState.STA)
        th.Start()
        th.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Makes a game folder holding the given names (a name ending in "/" is a folder) and saves it as
    ''' the program's game folder.
    ''' </summary>
    Function NewGame(ParamArray names As String()) As String
        Dim game As String = Path.Combine(Path.GetTempPath(), "game-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(game)
        For Each name As String In names
            If name.EndsWith("/") Then
                Directory.CreateDirectory(Path.Combine(game, name))
            Else
                Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(game, name)))
                File.WriteAllText(Path.Combine(game, name), name)
            End If
        Next
        SaveGame(game)
        Return game
    End Function

    ''' <summary>
    ''' Saves an empty game folder, as a first run leaves it.
    ''' </summary>
    Sub NoGame()
        SaveGame("")
    End Sub

    ''' <summary>
    ''' Writes the settings file, or deletes it for Nothing, and prepares the working folder as the
    ''' start command does.
    ''' </summary>
    Sub SaveGame(game As String)
        If game Is Nothing Then File.Delete(SettingsFile) Else File.WriteAllText(SettingsFile, game)
        Process.Start("sh", """" & RepoFile("stubs/prepare-workdir.sh") & """ .").WaitForExit()
    End Sub

    ''' <summary>
    ''' The default instances of the program's forms on this thread (My.Forms).
    ''' </summary>
    ReadOnly Property Forms As GTAV_MOD_CONTROL.My.MyProject.MyForms
        Get
            Return GTAV_MOD_CONTROL.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Shows the main form as the program's start does and lets its timers fill the lists.
    ''' </summary>
    Function StartMain() As GTAV_MOD_CONTROL.Form1
        Dim main As GTAV_MOD_CONTROL.Form1 = Forms.Form1
        main.Show()
        Settle()
        Return main
    End Function

    ''' <summary>
    ''' Pumps messages until the open windows, their lists and text boxes have not changed for half a
    ''' second (at most ten seconds), so that the timers that fill the lists have done their work.
    ''' </summary>
    Sub Settle()
        Dim last As String = Nothing
        Dim stableSince As Date = Date.Now
        Dim deadline As Date = Date.Now.AddSeconds(10)
        While Date.Now < deadline AndAlso (Date.Now - stableSince).TotalMilliseconds < 500
            Pump(5)
            Dim current = String.Join("|", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name & f.Visible & Describe(f)))
            If current <> last Then
                last = current
                stableSince = Date.Now
            End If
        End While
    End Sub

    Private Function Describe(parent As Control) As String
        Return String.Concat(parent.Controls.Cast(Of Control).Select(
            Function(c) If(TypeOf c Is ListBox, String.Join(",", CType(c, ListBox).Items.Cast(Of Object)), If(TypeOf c Is TextBox, c.Text, "")) & ";" & Describe(c)))
    End Function

    ''' <summary>
    ''' Pumps messages until the condition holds, for at most ten seconds.
    ''' </summary>
    Sub PumpUntil(condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(10)
        While Date.Now < deadline AndAlso Not condition()
            Pump(20)
        End While
    End Sub

    Sub Pump(milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>
    ''' Raises a control's event as the user's mouse does, through its protected On... method.
    ''' </summary>
    Sub Raise(control As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    Sub ClickOn(control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Runs the action, closes every message box and folder dialog it opens, and returns the
    ''' message boxes' texts in order.
    ''' </summary>
    Function Answer(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    Select Case f.GetType().Name
                        Case "MessageBoxForm"
                            texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                            f.Close()
                        Case "DialogForm"
                            f.Close()
                    End Select
                Next
            End Sub
        closer.Start()
        action()
        Settle()
        closer.Dispose()
        Return texts
    End Function

    Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of String).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>
    ''' A file of the checkout, found above the test's folder.
    ''' </summary>
    Function RepoFile(name As String) As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(dir, name))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        End While
        Return Path.Combine(dir, name)
    End Function

    ''' <summary>
    ''' Ends every process named GTA5 that a test started.
    ''' </summary>
    Sub EndGta5()
        For Each p As Process In Process.GetProcessesByName("GTA5")
            p.Kill()
            p.WaitForExit()
        Next
    End Sub
End Module
