' Runs hidden when the form loads: it reads Steam's install path from the registry, builds the
' expected game executable path in Label1, and then either opens Main or asks the user to pick the
' executable. Settings under the product name (FirstUse, SteamLocation, GameLoc) carry the outcome
' between runs. Label1.Text is shared state, because the FileHelpers routines read their file path
' from it. Each path that opens Main shows it modally and then closes this form.
Imports FileEditing.FileHelpers
Imports System.IO


Namespace BlackOpsConfig
Public Class FirstRunCheck
    Private Sub FirstRunCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Hide()
        Label2.Text = "Checking if locations are already saved..."
        Label2.Hide()
        Label1.Hide()
        ' Firstrun is rewritten as "1" on every load.
        SaveSetting(Application.ProductName, Application.ProductName, "Firstrun", "1")

        ' Only "AMD64" selects the Wow6432Node key; any other value uses the plain key.
        Dim architecture As String = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE") 'Check for 64bit OS
        Dim steamPath As String
        If architecture = "AMD64" Then
            ' A missing key gives Nothing, and CStr keeps it Nothing.
            steamPath = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Wow6432Node\Valve\Steam", "InstallPath", Nothing)) 'Get Steam location on x64 systems
        Else
            steamPath = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Valve\Steam", "InstallPath", Nothing)) 'Get steam location on x86 systems
        End If
        ' A Nothing path joins as empty, giving "\steamapps\...", which then fails File.Exists.
        ' With InstallPath "C:\Steam", Label1 becomes "C:\Steam\steamapps\common\Call of Duty
        ' Black Ops\BlackOps.exe".
        Label1.Text = steamPath & "\steamapps\common\Call of Duty Black Ops\BlackOps.exe"
        Try
            If (IO.File.Exists(Label1.Text)) Then
                ' If FirstUse is unset, a found game records SteamLocation first; either way it
                ' opens Main.
                Dim firstUse = GetSetting(Application.ProductName, Application.ProductName, "FirstUse", "")
                If firstUse = "" Then
                    Label2.Text = "Game location found, skipping manual locate"
                    ' Recorded so that a later run that cannot find the game goes straight to
                    ' Main.
                    SaveSetting(Application.ProductName, Application.ProductName, "SteamLocation", "No")
                    Dim settingsWindow = New Main()
                    ' ShowDialog blocks until Main closes, so this form stays open underneath
                    ' until then.
                    settingsWindow.ShowDialog()
                    Me.Hide()
                    Me.Close()
                Else
                    Label2.Text = "Could not determine game location, select it manually"
                    Dim settingsWindow = New Main()
                    settingsWindow.ShowDialog()
                    Me.Hide()
                    Me.Close()
                End If
            Else
                ' VB string comparison treats Nothing and "" as equal, so a stored empty FirstUse
                ' also counts as unset.
                If GetSetting(Application.ProductName, Application.ProductName, "FirstUse", Nothing) = Nothing Then
                    MsgBox("The game location could not be found automatically. Please select the game executable.", MsgBoxStyle.Exclamation, "Game not found")
                    doFolderSelect()
                Else
                    ' The executable saved by doFolderSelect replaces the Steam guess, so the
                    ' helpers use the chosen file.
                    Label1.Text = GetSetting(Application.ProductName, Application.ProductName, "GameLoc", Nothing)
                    ' Because the default is "Yes", a missing value takes the branch that opens
                    ' Main without touching FirstUse.
                    Dim steamLocation = GetSetting(Application.ProductName, Application.ProductName, "SteamLocation", "Yes")
                    If steamLocation = "No" Then
                        Label2.Text = "skipping directory select"
                        SaveSetting(Application.ProductName, Application.ProductName, "FirstUse", "1")
                        Dim settingsWindow = New Main()
                        settingsWindow.ShowDialog()
                        Me.Hide()
                        Me.Close()
                    Else
                        Dim settingsWindow = New Main()
                        settingsWindow.ShowDialog()
                        Me.Hide()
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as a registry read error, is shown and ends this form.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Me.Close()
        End Try
        
    End Sub

    ''' <summary>
    ''' Called when no game was found and FirstUse is unset; cancelling the dialog closes this form.
    ''' </summary>
    Public Sub doFolderSelect()
        Try
            'Begin OpenFileDialog
            Dim fileDialog = Main.brwfldr
            fileDialog.InitialDirectory = 0
            fileDialog.FileName = Nothing
            Dim initial = GetSetting(Application.ProductName, Application.ProductName, "FirstUse", "")
            If fileDialog.ShowDialog() = DialogResult.OK Then
                SaveSetting(Application.ProductName, Application.ProductName, "GameLoc", fileDialog.FileName)
                ' The first choice also stores FirstUse, so that a later start reuses GameLoc.
                If initial = "" Then SaveSetting(Application.ProductName, Application.ProductName, "FirstUse", "1")
                Label1.Text = GetSetting(Application.ProductName, Application.ProductName, "GameLoc", Nothing)
                ' Main here is the default form instance, separate from the new Main windows
                ' created below.
                Main.TextBox2.Text = GetSetting(Application.ProductName, Application.ProductName, "BlopsLoc", Nothing)
                ' A missing FirstUse counts as "1" and opens Main; "0" also opens Main and sets it
                ' to "1"; any other value opens nothing.
                Dim firstUse = GetSetting(Application.ProductName, Application.ProductName, "FirstUse", "1")
                ' Label2 is set just before opening Main, so the text check keeps a repeated call
                ' from opening it twice.
                If firstUse = "0" And Not Label2.Text = "Game Copied" Then
                    Label2.Text = "Game Copied"
                    SaveSetting(Application.ProductName, Application.ProductName, "FirstUse", "1")
                    Dim settingsWindow = New Main()
                    settingsWindow.ShowDialog()
                    Me.Hide()
                    Me.Close()

                ElseIf firstUse = "1" And Not Label2.Text = "Launching config" Then
                    Label2.Text = "Launching config"
                    Dim settingsWindow = New Main()
                    settingsWindow.ShowDialog()
                    Me.Hide()
                    Me.Close()
                End If
                ' The timer stops only after any opened Main dialog has closed, or at once if
                ' neither branch ran.
                Main.tmrFix.Stop()
            Else
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Me.Close()
        End Try
    End Sub

End Class
End Namespace
