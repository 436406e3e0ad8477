Imports Microsoft.Win32

''' <summary>
''' Each test calls FirstRunCheck.Show the way the program starts. It answers every window that
''' appears, then checks the window titles, the config path handed to the settings window and what
''' ends up in the program's stored settings.
''' </summary>
Public Class LauncherTests
    Inherits UiTest

    ''' <summary>Starts the launcher as the program does, answering each window it opens.</summary>
    Private Shared Function Start(reply As Action(Of Form), ByRef configPath As String) As List(Of String)
        ' Both locals are filled on the UI thread; OnUiThread joins that thread before returning,
        ' so they are set by the time they are read below.
        Dim titles As List(Of String) = Nothing
        Dim path As String = Nothing
        ' FirstRunCheck.Show is the action, so the titles list holds only the windows the poll saw
        ' open while that call ran.
        OnUiThread(Sub()
                       titles = Answering(Sub(window)
                                              ' The settings window's path is read from the
                                              ' first-run form's label, which is where
                                              ' OpenSettings also puts it; it is read before reply
                                              ' runs, because reply may close the window.
                                              If TypeOf window Is BlackOpsConfig.Main Then path = Global.My.MyProject.Forms.FirstRunCheck.Label1.Text
                                              reply(window)
                                          End Sub, AddressOf Global.My.MyProject.Forms.FirstRunCheck.Show)
                   End Sub)
        ' A VB lambda can't use a ByRef parameter, so the path goes through a local and is copied
        ' out only after the UI thread has finished.
        configPath = path
        Return titles
    End Function

    <Fact>
    Public Sub FirstStartAsksForTheFileAndALaterStartReusesIt()
        Dim file As String = Config()
        Dim opened As String = Nothing
        Dim titles = Start(Sub(window)
                               ' Only the file dialog gets a real answer; the not-found notice and
                               ' the settings window are simply closed.
                               If window.Text = "Open" Then Choose(window, file) Else window.Close()
                           End Sub, opened)
        ' The first run shows a notice, then asks for the file, then opens the settings window on
        ' the chosen file.
        Assert.Equal({"Game not found", "Open", "Black Ops Config"}, titles)
        Assert.Equal(file, opened)
        Assert.Equal(file, Stored("GameLoc"))

        ' Settings are cleared only when each test's class is built, so this second start sees the
        ' GameLoc written above and opens with no notice or dialog.
        titles = Start(Sub(window) window.Close(), opened)
        Assert.Equal({"Black Ops Config"}, titles)
        Assert.Equal(file, opened)
    End Sub

    <Fact>
    Public Sub CancellingTheFileDialogStoresNothing()
        Dim opened As String = Nothing
        Dim titles = Start(Sub(window)
                               If window.Text = "Open" Then Press(window, "Cancel") Else window.Close()
                           End Sub, opened)
        ' Cancelling ends the run before any settings window opens.
        Assert.Equal({"Game not found", "Open"}, titles)
        ' GetSetting returns "" for a key that was never written, so both checks mean nothing was
        ' stored.
        Assert.Equal("", Stored("GameLoc"))
        Assert.Equal("", Stored("FirstUse"))
    End Sub

    <Fact>
    Public Sub AGameFoundThroughSteamOpensWithoutAsking()
        ' A random folder under the temp path is used as the Steam root, so the game path is
        ' unique on each run.
        Dim steam As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Dim game As String = IO.Path.Combine(steam, "steamapps", "common", "Call of Duty Black Ops")
        Directory.CreateDirectory(game)
        File.WriteAllText(IO.Path.Combine(game, "BlackOps.exe"), Sample)
        ' 32-bit Windows, then 64-bit Windows, where Steam's values sit under Wow6432Node.
        For Each setup In {({"", "SOFTWARE\Valve"}), ({"AMD64", "SOFTWARE\Wow6432Node\Valve"})}
            ' An empty PROCESSOR_ARCHITECTURE is the 32-bit case; "AMD64" makes the launcher look
            ' under Wow6432Node.
            Environment.SetEnvironmentVariable("PROCESSOR_ARCHITECTURE", setup(0))
            ' Registry.SetValue creates the key when it is missing; writing under
            ' HKEY_LOCAL_MACHINE needs a process that may write there.
            Registry.SetValue("HKEY_LOCAL_MACHINE\" & setup(1) & "\Steam", "InstallPath", steam)
            Try
                Dim opened As String = Nothing
                Dim titles = Start(Sub(window) window.Close(), opened)
                Assert.Equal({"Black Ops Config"}, titles)
                Assert.Equal(steam & "\steamapps\common\Call of Duty Black Ops\BlackOps.exe", opened)
                Assert.Equal("No", Stored("SteamLocation"))
            Finally
                ' Each pass removes its own key, so the 64-bit pass can't succeed by reading the
                ' key left by the 32-bit pass.
                Environment.SetEnvironmentVariable("PROCESSOR_ARCHITECTURE", Nothing)
                Registry.LocalMachine.DeleteSubKeyTree(setup(1))
            End Try
        Next
    End Sub

    <Fact>
    Public Sub GetDetailsPicksTheFileAgainAndPointsTheWindowAtIt()
        Dim first As String = Config()
        Dim second As String = Config()
        Dim picked As String = Nothing
        Dim timerOn As Boolean
        Start(Sub(window)
                  If window.Text = "Open" Then
                      ' While picked is Nothing, only the launcher's own dialog is open, so it
                      ' gets first; the dialog raised by Button2 comes after picked is set and so
                      ' gets second.
                      Choose(window, If(picked Is Nothing, first, second))
                  ElseIf TypeOf window Is BlackOpsConfig.Main Then
                      Dim main = CType(window, BlackOpsConfig.Main)
                      picked = first
                      main.pgMain.SelectedTab = main.TabPage1
                      ' PerformClick runs the handler right away; its Open dialog is still
                      ' answered, because Windows posts each reply and so a new reply can run
                      ' while this one waits inside the click.
                      main.Button2.PerformClick()
                      ' After the click, the label holds the path from the new pick.
                      picked = Global.My.MyProject.Forms.FirstRunCheck.Label1.Text
                      ' tmrFix is read before Close, while the window is still alive.
                      timerOn = main.tmrFix.Enabled
                      main.Close()
                  Else
                      window.Close()
                  End If
              End Sub, Nothing)
        Assert.Equal(second, picked)
        Assert.Equal(second, Stored("GameLoc"))
        Assert.True(timerOn)
    End Sub
End Class
