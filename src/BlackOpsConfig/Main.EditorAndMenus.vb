' Backs the Main form's raw config editor, its search highlighting, the menu commands and the
' hover help. Opening the edit tab reads the file whose path is held in FirstRunCheck.Label1 into
' txtConfigBox. Saving writes that box back to the same path after BackupConfigFile, with a
' restore path if the write fails. Menu handlers store preferences through SaveSetting under the
' product name, run the update check on a separate thread and recolour the form. The mouse enter
' and leave pairs fill and clear txtDesc so the description box follows the pointer.
Imports System.Threading
Imports System.IO

Namespace BlackOpsConfig
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time the edit tab is opened, so any unsaved text in the box is replaced by the
    ''' file on disk.
    ''' </summary>
    Private Sub LoadConfigFile(sender As System.Object, e As System.EventArgs) Handles pgMain.SelectedIndexChanged
        ' The handler fires on every tab change, so returning early keeps the other tabs from
        ' rereading the file and resetting the description.
        If pgMain.SelectedTab IsNot tpEditConfig Then Exit Sub
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(26780)
        ' The config path is read from FirstRunCheck's Label1; loading and saving both depend on it.
        Dim reader As New IO.StreamReader(FirstRunCheck.Label1.Text)
        Dim strLine As String = Nothing
        Dim configText As String = Nothing

        Do While (reader.EndOfStream = False)
            strLine = reader.ReadLine
            ' Lines are joined with a resource separator placed between them and never after the
            ' last one, so lines "a" and "b" become "a", separator, "b". An empty file leaves
            ' configText as Nothing and the box empty.
            If configText Is Nothing Then
                configText = strLine
            Else
                configText = configText & ResourceLoader.NativeLoader.GetString(27080) & strLine
            End If
        Loop
        txtConfigBox.Text = configText 'load encapsulated configfile into the advanced menu, in an easy to read format
        reader.Close()
        ' Repeats the HighlightSearchMatch logic so a search term already typed in TextBox1 is
        ' highlighted again in the freshly loaded text.
        Try
            txtConfigBox.SelectionBackColor = Color.Transparent
            txtConfigBox.SelectionColor = Color.Black
            If (TextBox1.Text <> "") Then
                ' Find returns -1 when there is no match, and on a hit it also selects the match,
                ' so the colour changes below land on the found text. For example, searching "fov"
                ' in "r_fov 65" selects the three characters from index 2. Only the first match is
                ' marked.
                If (txtConfigBox.Find(TextBox1.Text) <> -1) Then
                    txtConfigBox.SelectionStart = txtConfigBox.Find(TextBox1.Text)
                    txtConfigBox.ScrollToCaret()
                    txtConfigBox.SelectionBackColor = Color.SkyBlue
                    txtConfigBox.SelectionColor = Color.White
                    Label34.Text = ResourceLoader.NativeLoader.GetString(27088)
                Else
                    Label34.Text = ResourceLoader.NativeLoader.GetString(27120)
                End If
            Else
                Label34.Text = ""
            End If
        Catch ex As Exception 'Mostly to catch stupid people typing characters which break the confighandler
        End Try
    End Sub

#Region "controls"
    Private Sub SaveConfigFile(sender As System.Object, e As System.EventArgs) Handles Button1.Click 'saveconfig
        ' Any answer other than Yes leaves the file and the editor untouched.
        Dim result As DialogResult = MessageBox.Show((ResourceLoader.NativeLoader.GetString(27150)), (Text), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = System.Windows.Forms.DialogResult.Yes Then 'save the stuff
            ' The backup is taken before the write so that the Catch block below has something to
            ' copy back over the config file.
            Call BackupConfigFile()

            Try
                ' Passing False overwrites the whole file rather than appending, and the box's
                ' text is written exactly as it stands.
                Using writer As New IO.StreamWriter(FirstRunCheck.Label1.Text, False)
                    writer.Write(txtConfigBox.Text)
                End Using
                ' After a successful write, a file at a resource-string path is deleted. Then
                ' LoadSettingsIntoControls runs and the view moves to the common settings tab.
                File.Delete(ResourceLoader.NativeLoader.GetString(27248))
                MsgBox(ResourceLoader.NativeLoader.GetString(27264), MsgBoxStyle.Information, ResourceLoader.NativeLoader.GetString(27418))
                Call LoadSettingsIntoControls()
                pgMain.SelectedTab = pgCommonSettings
            Catch
                ' On any failure during the save, the text at a resource-string path is copied
                ' over the config path, and the same refresh and tab switch as on success follow.
                ' Errors raised inside this block are not caught here.
                Dim backupText As String = System.IO.File.ReadAllText(ResourceLoader.NativeLoader.GetString(27438))
                System.IO.File.WriteAllText(FirstRunCheck.Label1.Text, backupText)
                MsgBox(ResourceLoader.NativeLoader.GetString(27454), MsgBoxStyle.Exclamation, ResourceLoader.NativeLoader.GetString(27582))
                File.Delete(ResourceLoader.NativeLoader.GetString(27602))
                Call LoadSettingsIntoControls()
                pgMain.SelectedTab = pgCommonSettings
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke in TextBox1, so the highlight and the status text in Label34 always
    ''' match the current search term.
    ''' </summary>
    Private Sub HighlightSearchMatch(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged 'seek and destroy
        Try
            ' The current selection is the previous match, because Find selected it, so resetting
            ' its colours first removes the old highlight before a new one is drawn.
            txtConfigBox.SelectionBackColor = Color.Transparent
            txtConfigBox.SelectionColor = Color.Black
            If (TextBox1.Text <> "") Then
                If (txtConfigBox.Find(TextBox1.Text) <> -1) Then
                    txtConfigBox.SelectionStart = txtConfigBox.Find(TextBox1.Text)
                    txtConfigBox.ScrollToCaret()
                    txtConfigBox.SelectionBackColor = Color.SkyBlue
                    txtConfigBox.SelectionColor = Color.White
                    Label34.Text = ResourceLoader.NativeLoader.GetString(27618)
                Else
                    Label34.Text = ResourceLoader.NativeLoader.GetString(27650)
                End If
            Else
                Label34.Text = ""
            End If
        Catch ex As Exception 'Mostly to catch stupid people typing characters which break the confighandler
        End Try
    End Sub

    ''' <summary>
    ''' No Handles clause is attached here. The method shows Form2 modally and closes Main only
    ''' after that dialog returns.
    ''' </summary>
    Private Sub OpenAndExit(sender As System.Object, e As System.EventArgs)
        Form2.ShowDialog()
        Me.Close()
    End Sub

    Private Sub ExitApplication(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub
#End Region

#Region "Descriptions"
    Private Sub cbReadOnly_MouseLeave(sender As Object, e As System.EventArgs) Handles cbReadOnly.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbFullSc_MouseLeave(sender As Object, e As System.EventArgs) Handles cbFullSc.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbGameMus_MouseLeave(sender As Object, e As System.EventArgs) Handles cbGameMus.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbAllowDL_MouseLeave(sender As Object, e As System.EventArgs) Handles cbAllowDL.MouseLeave
        txtDesc.Text = ""
    End Sub

    ''' <summary>
    ''' Runs after the form has closed and only when the reminder menu item is checked. Yes backs up
    ''' and then calls SaveSettings, and No calls Close.
    ''' </summary>
    Private Sub PromptSaveOnClose(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If RemindMeToSaveToolStripMenuItem.Checked = True Then
            Dim result As DialogResult = MessageBox.Show((ResourceLoader.NativeLoader.GetString(27680)), (ResourceLoader.NativeLoader.GetString(27790)), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.Yes Then 'save the stuff
                Call BackupConfigFile()
                Call SaveSettings()
            Else
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Persists the reminder choice on every check change. Each branch writes its own
    ''' resource-named key and value under the product name, which the start-up code can read back.
    ''' </summary>
    Private Sub SaveReminderSetting(sender As System.Object, e As System.EventArgs) Handles RemindMeToSaveToolStripMenuItem.CheckedChanged
        If RemindMeToSaveToolStripMenuItem.Checked = True Then
            SaveSetting(Application.ProductName, Application.ProductName, ResourceLoader.NativeLoader.GetString(27804), ResourceLoader.NativeLoader.GetString(27824))
        Else
            SaveSetting(Application.ProductName, Application.ProductName, ResourceLoader.NativeLoader.GetString(27834), ResourceLoader.NativeLoader.GetString(27854))
        End If
    End Sub

    Private Sub StartUpdateCheck(sender As System.Object, e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' The download runs on a new thread so the network call does not block the form's message
        ' loop.
        Dim updateThread As New Thread(AddressOf Me.doUpdate)
        updateThread.Start()
    End Sub
#End Region

    ''' <summary>
    ''' Adds a request header, appends a status suffix to the title, downloads a string and compares
    ''' it with an expected resource string. Each outcome, including a failed download caught below,
    ''' removes a suffix from the title and shows its own message.
    ''' </summary>
    Public Sub doUpdate()
        Dim webclient As New System.Net.WebClient
        webclient.Proxy = System.Net.WebRequest.DefaultWebProxy
        webclient.Headers.Add(ResourceLoader.NativeLoader.GetString(27862), ResourceLoader.NativeLoader.GetString(27886))
        Me.Text = Text + ResourceLoader.NativeLoader.GetString(28030)
        Try
            Dim strUpdate As String = webclient.DownloadString(ResourceLoader.NativeLoader.GetString(28086))
            ' The downloaded text must equal the resource string exactly, so any extra character
            ' sends the code to the Else branch.
            If strUpdate = (ResourceLoader.NativeLoader.GetString(28170)) Then
                Me.Text = Me.Text.Replace(ResourceLoader.NativeLoader.GetString(28184), "")
                MsgBox(ResourceLoader.NativeLoader.GetString(28240), MsgBoxStyle.Information, ResourceLoader.NativeLoader.GetString(28310))
            Else
                Me.Text = Me.Text.Replace(ResourceLoader.NativeLoader.GetString(28322), "")
                MsgBox(ResourceLoader.NativeLoader.GetString(28378), MsgBoxStyle.Information, ResourceLoader.NativeLoader.GetString(28440))
            End If
        Catch ex As Exception
            Me.Text = Me.Text.Replace(ResourceLoader.NativeLoader.GetString(28478), "")
            MsgBox(ResourceLoader.NativeLoader.GetString(28534), MsgBoxStyle.Exclamation, ResourceLoader.NativeLoader.GetString(28634))
        End Try
    End Sub

    Private Sub ChooseBackgroundColor(sender As System.Object, e As System.EventArgs) Handles BackgroundColourToolStripMenuItem.Click
        ' The dialog result is not checked, so cancelling still applies whatever colour the dialog
        ' currently holds.
        BackgroundColorDialog.ShowDialog()
        ' Pure white is replaced by the system Control colour before it is applied to the form and
        ' the title menu strip.
        If BackgroundColorDialog.Color = Color.White Then
            BackgroundColorDialog.Color = Color.FromKnownColor(KnownColor.Control)
        End If
        Me.BackColor = BackgroundColorDialog.Color
        MnuStrTitleBar.BackColor = BackgroundColorDialog.Color
        ' GetBrightness returns HSL lightness from 0 to 1. Navy (0,0,128) gives about 0.25, so the
        ' menu text turns white, while Control-like (240,240,240) gives about 0.94 and keeps black
        ' text.
        If BackgroundColorDialog.Color.GetBrightness <= 0.5 Then
            FileToolStripMenuItem1.ForeColor = Color.White
            EditToolStripMenuItem1.ForeColor = Color.White
            HelpToolStripMenuItem1.ForeColor = Color.White
        Else
            FileToolStripMenuItem1.ForeColor = Color.Black
            EditToolStripMenuItem1.ForeColor = Color.Black
            HelpToolStripMenuItem1.ForeColor = Color.Black
        End If
        If BackgroundColorDialog.Color = Color.White Then
            SaveSetting(Application.ProductName, Application.ProductName, ResourceLoader.NativeLoader.GetString(28650), 0)
        Else
            ' The colour is stored as its ToArgb integer, so alpha, red, green and blue all
            ' survive a later Color.FromArgb.
            SaveSetting(Application.ProductName, Application.ProductName, ResourceLoader.NativeLoader.GetString(28658), BackgroundColorDialog.Color.ToArgb)
        End If
    End Sub

    Private Sub ShowAboutBox(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Form3.ShowDialog()
    End Sub

    ''' <summary>
    ''' This is the only hover that also sets a preview picture, which is why its leave handler
    ''' clears the image as well as the text.
    ''' </summary>
    Private Sub cbDrawFPS_MouseEnter(sender As Object, e As System.EventArgs) Handles cbDrawFPS.MouseEnter
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(28666)
        pbImgPrev.BackgroundImage = ConfigImages.ImageResources.PreviewImage
    End Sub

    ''' <summary>
    ''' Clears both the description and the picture set by cbDrawFPS_MouseEnter.
    ''' </summary>
    Private Sub cbDrawFPS_MouseLeave(sender As Object, e As System.EventArgs) Handles cbDrawFPS.MouseLeave
        txtDesc.Text = ""
        pbImgPrev.BackgroundImage = Nothing
    End Sub

    Private Sub cbMultiGPU_MouseEnter(sender As Object, e As System.EventArgs) Handles cbMultiGPU.MouseEnter
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(28922)
    End Sub

    Private Sub cbMultiGPU_MouseLeave(sender As Object, e As System.EventArgs) Handles cbMultiGPU.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbMultiThread_MouseEnter(sender As Object, e As System.EventArgs) Handles cbMultiThread.MouseEnter
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(29246)
    End Sub

    Private Sub cbMultiThread_MouseLeave(sender As Object, e As System.EventArgs) Handles cbMultiThread.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub Label35_MouseEnter(sender As Object, e As System.EventArgs) Handles Label35.MouseEnter
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(29498)
    End Sub

    Private Sub Label35_MouseLeave(sender As Object, e As System.EventArgs) Handles Label35.MouseLeave
        txtDesc.Text = ""
    End Sub

    ''' <summary>
    ''' Enter fires when the tab page gains focus, not on mouse movement, and there is no matching
    ''' handler that clears the text.
    ''' </summary>
    Private Sub TabPage1_Enter(sender As Object, e As System.EventArgs) Handles TabPage1.Enter
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(29756)
    End Sub

    Private Sub Label36_MouseEnter(sender As Object, e As System.EventArgs) Handles Label36.MouseEnter
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(30236)
    End Sub

    Private Sub Label37_MouseEnter(sender As Object, e As System.EventArgs) Handles Label37.MouseEnter
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(30960)
    End Sub

    Private Sub Label38_MouseEnter(sender As Object, e As System.EventArgs) Handles Label38.MouseEnter
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(31376)
    End Sub

    Private Sub Label39_MouseEnter(sender As Object, e As System.EventArgs) Handles Label39.MouseEnter
        txtDesc.Text = ResourceLoader.NativeLoader.GetString(32160)
    End Sub

    Private Sub Label36_MouseLeave(sender As Object, e As System.EventArgs) Handles Label36.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub Label37_MouseLeave(sender As Object, e As System.EventArgs) Handles Label37.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub Label38_MouseLeave(sender As Object, e As System.EventArgs) Handles Label38.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub Label39_MouseLeave(sender As Object, e As System.EventArgs) Handles Label39.MouseLeave
        txtDesc.Text = ""
    End Sub


    Private Sub BrowseFolder(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Starts tmrFix after the folder prompt, so TextBox2 is refilled from the stored setting
        ' on each tick rather than read directly here.
        FirstRunCheck.doFolderSelect()
        tmrFix.Start()
    End Sub

    Private Sub LoadSavedSetting(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFix.Tick
        ' Reads the setting by a resource-named key under the product name and replaces TextBox2's
        ' text on every tick while the timer runs.
        TextBox2.Text = GetSetting(Application.ProductName, Application.ProductName, ResourceLoader.NativeLoader.GetString(32912), Nothing)
    End Sub
End Class
End Namespace
