Imports BlackOpsConfig

''' <summary>
''' These tests open the settings window on a temp config through OpenSettings. They drive its
''' controls and menu items on the UI thread, then check the controls, the message boxes shown, the
''' config file, its copy at C:/Config.xml and the stored settings.
''' </summary>
Public Class SettingsWindowTests
    Inherits UiTest

    ''' <summary>Raises a mouse event on a control as the pointer would.</summary>
    Private Shared Sub Hover(control As Control, onEvent As String)
        ' OnMouseEnter and OnMouseLeave are protected members of Control, so they are reached
        ' through reflection; calling them fires the same handlers that moving the pointer would.
        GetType(Control).GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(control, {EventArgs.Empty})
    End Sub

    Private Shared Function Save(main As Main) As List(Of String)
        ' Every box raised by the save is answered with Yes, or with OK where there is no Yes, and
        ' the titles come back in the order the boxes appeared.
        Return Answering(AddressOf Agree, Sub() main.SaveToolStripMenuItem1.PerformClick())
    End Function

    <Fact>
    Public Sub LoadGreetsTheUserAndFillsTheControlsFromTheConfig()
        OnUiThread(Sub()
                       Dim main = OpenSettings(Config())
                       Assert.Equal("No Labels " & Environment.UserName & ".", main.Label1.Text)
                       Assert.True(main.cbFullSc.Checked)
                       Assert.False(main.cbAllowDL.Checked)
                       ' Sample quotes the value as "4", and the control still shows the number 4.
                       Assert.Equal(4D, main.numAASamp.Value)
                       Assert.Equal("1280x1024", main.cbReso.SelectedItem)
                       Assert.Equal("TestGPU", main.txtGPUName.Text)
                       ' scr_uav_scalar "0.5" in the file shows as 50, and con_outputSliderPos
                       ' "2000" shows as 2 on numChat below.
                       Assert.Equal(50D, main.numUAV.Value)
                       Assert.Equal(2D, main.numChat.Value)
                       Assert.Equal(30D, main.numMaxPackets.Value)
                       Assert.Equal(25000D, main.numRate.Value)
                       ' No colour has been stored, so the window keeps the system control colour.
                       Assert.Equal(SystemColors.Control.ToArgb(), main.BackColor.ToArgb())
                   End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsksCopiesTheConfigAndWritesTheControlsIntoIt()
        ' The four extra lines give the save existing entries to overwrite; r_multiGPU is left
        ' unchanged and must stay 0.
        Dim original As String = Sample & "r_vsync 1;" & vbLf & "r_multiGPU 0;" & vbLf & "r_dynamicFX 0;" & vbLf & "uav_minscale 0;" & vbLf
        Dim path As String = Config(original)
        OnUiThread(Sub()
                       ' Where a comma is the decimal mark, the file's points still hold.
                       Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo("de-DE")
                       Dim main = OpenSettings(path)
                       Assert.Equal(50D, main.numUAV.Value)
                       main.cbVSync.Checked = False
                       main.cbDynEnv.Checked = True
                       main.numAASamp.Value = 8
                       main.numUAV.Value = 75
                       main.cbReso.Text = "1920x1080"
                       ' The save asks first (titled Save), then reports with an Information box.
                       Assert.Equal({"Save", "Information"}, Save(main))
                   End Sub)
        ' The backup holds the file as it was before the edits.
        Assert.Equal(original, File.ReadAllText("C:/Config.xml"))
        Dim written As String = File.ReadAllText(path)
        Assert.Contains("r_vsync 0;", written)
        Assert.Contains("r_multiGPU 0;", written)
        Assert.Contains("r_dynamicFX 1;", written)
        ' 75 is written as 0.75 with a point, even though the culture uses a comma.
        Assert.Contains("uav_minscale 0.75;", written)
        Assert.Contains("r_aaSamples 8;", written)
        Assert.Contains("r_customMode ""1920x1080"";", written)
    End Sub

    <Fact>
    Public Sub SaveSetsOrClearsTheReadOnlyFlag()
        Dim path As String = Config()
        OnUiThread(Sub()
                       Dim main = OpenSettings(path)
                       ' The same window saves twice, so the second save starts from a file the
                       ' first one made read-only.
                       main.cbReadOnly.Checked = True
                       Save(main)
                       Assert.True(File.GetAttributes(path).HasFlag(FileAttributes.ReadOnly))
                       main.cbReadOnly.Checked = False
                       Save(main)
                       Assert.False(File.GetAttributes(path).HasFlag(FileAttributes.ReadOnly))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AFailedSaveRestoresTheOriginalAndWarns()
        Dim path As String = Config()
        ' A file named autoexec_original and a directory named autoexec_tmp are placed in the
        ' working folder; with them there, the save fails and the file's text is expected back in
        ' the config.
        File.WriteAllText("autoexec_original", "restored")
        Directory.CreateDirectory("autoexec_tmp")
        Try
            ' The confirmation comes first, then the warning about the failure.
            OnUiThread(Sub() Assert.Equal({"Save", "Major Warning"}, Save(OpenSettings(path))))
            Assert.Equal("restored", File.ReadAllText(path))
        Finally
            File.Delete("autoexec_original")
            ' Directory.Delete without the recursive flag works here only because the test never
            ' puts anything in the directory.
            Directory.Delete("autoexec_tmp")
        End Try
    End Sub

    <Fact>
    Public Sub BlackNamesPreviewsCopiesTheNameAndStoresTheClanTag()
        OnUiThread(Sub()
                       Dim main = OpenSettings(Config())
                       main.pgMain.SelectedTab = main.pgNameCreator
                       main.txtClanTag.Text = "TAG"
                       ' This first preview leaves the clan tag label showing "Clan Tag".
                       main.btnPreview.PerformClick()
                       Assert.Equal("Clan Tag", main.lblClanTag.Text)
                       ' ChrW(20) is a control character; the preview drops it, so "ma", ChrW(20),
                       ' "ma" shows as "mama".
                       main.txtPlName.Text = "ma" & ChrW(20) & "ma"
                       ' ChrW(775) is a combining dot above, and the preview drops it; the Greek ν
                       ' stays, giving "[TνAmG]".
                       main.txtClanTag.Text = "T" & ChrW(775) & "νAmG"
                       main.btnPreview.PerformClick()
                       Assert.Equal("mama", main.lblPlName.Text)
                       Assert.Equal("[TνAmG]", main.lblClanTag.Text)
                       main.btnCopyName.PerformClick()
                       ' The clipboard works only on an STA thread, which OnUiThread provides.
                       Assert.Equal("aa", Clipboard.GetText())
                       main.btnClanTag.PerformClick()
                   End Sub)
        ' The stored tag is "TAG", the text typed before the first preview, not the later text.
        Assert.Equal("TAG", File.ReadAllText("C:/CODSTUFF.txt"))
    End Sub

    <Fact>
    Public Sub TestEditorLoadsFindsAndWritesTheConfig()
        Dim path As String = Config()
        OnUiThread(Sub()
                       Dim main = OpenSettings(path)
                       main.pgMain.SelectedTab = main.tpEditConfig
                       ' Selecting the tab fills the editor from the config file.
                       Assert.StartsWith("// config27080r_fullscreen 1;27080", main.txtConfigBox.Text)
                       ' Label34 is updated as TextBox1 changes, with a different result when the
                       ' name is found and when it isn't.
                       main.TextBox1.Text = "gpuName"
                       Assert.Equal("27618", main.Label34.Text)
                       main.TextBox1.Text = "no such name"
                       Assert.Equal("27650", main.Label34.Text)
                       main.txtConfigBox.Text = "// edited" & vbLf & "r_vsync 1;"
                       main.Button1.Focus()
                       Assert.Equal({"Black Ops Config", "27418"},
                                    Answering(AddressOf Agree, Sub() main.Button1.PerformClick()))
                       ' After the save, the controls are reloaded from the edited text, so
                       ' r_vsync 1 checks cbVSync, and the window returns to the common settings
                       ' tab.
                       Assert.True(main.cbVSync.Checked)
                       Assert.Same(main.pgCommonSettings, main.pgMain.SelectedTab)
                   End Sub)
        Assert.Equal("// edited" & vbLf & "r_vsync 1;", File.ReadAllText(path))
        ' The backup holds the text from before the edit.
        Assert.Equal(Sample, File.ReadAllText("C:/Config.xml"))
    End Sub

    <Fact>
    Public Sub BackgroundColourPaintsTheWindowAndStoresTheColour()
        OnUiThread(Sub()
                       Dim main = OpenSettings(Config())
                       ' Navy and light yellow test both directions of the menu text colour: white
                       ' on navy, black on light yellow.
                       For Each colour In {Color.Navy, Color.LightYellow}
                           main.BackgroundColorDialog.Color = colour
                           ' The dialog is cancelled, yet the colour already set in
                           ' BackgroundColorDialog.Color is expected to be applied.
                           Answering(Sub(dialog) Press(dialog, "Cancel"), Sub() main.BackgroundColourToolStripMenuItem.PerformClick())
                           Assert.Equal(colour, main.BackColor)
                           Assert.Equal(colour, main.MnuStrTitleBar.BackColor)
                           Assert.Equal(If(colour = Color.Navy, Color.White, Color.Black), main.HelpToolStripMenuItem1.ForeColor)
                           ' The colour is stored as the decimal string of its ARGB value.
                           Assert.Equal(CStr(colour.ToArgb()), Stored("28658"))
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutBox()
        OnUiThread(Sub()
                       Dim main = OpenSettings(Config())
                       Dim about As Form = Nothing
                       Answering(Sub(window)
                                     about = window
                                     window.Close()
                                 End Sub, Sub() main.AboutToolStripMenuItem.PerformClick())
                       Assert.IsType(Of Form3)(about)
                       ' The about box text begins with the product name and a space.
                       Assert.StartsWith(Product & " ", CType(about, Form3).Label1.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub RemindMeToSaveIsStoredAndAsksToSaveOnClose()
        OnUiThread(Sub()
                       Dim main = OpenSettings(Config())
                       main.RemindMeToSaveToolStripMenuItem.PerformClick()
                       Assert.Equal("27824", Stored("27804"))
                       ' Closing the window asks about saving; Agree answers Yes, so the save
                       ' runs, and the check below expects that save to have written the backup
                       ' file.
                       Assert.Equal({"27790", "Information"}, Answering(AddressOf Agree, AddressOf main.Close))
                   End Sub)
        Assert.True(File.Exists("C:/Config.xml"))
    End Sub

    <Fact>
    Public Sub UpdateCheckMarksTheTitleAndReportsTheFailure()
        OnUiThread(Sub()
                       Dim main = OpenSettings(Config())
                       Dim title As String = Nothing
                       ' The title is read while the box is still open, before Agree closes it.
                       Assert.Equal({"28634"}, Answering(Sub(box)
                                                              title = main.Text
                                                              Agree(box)
                                                          End Sub, AddressOf main.doUpdate))
                       Assert.Equal("Black Ops Config28030", title)
                   End Sub)
    End Sub

    <Fact>
    Public Sub HoverShowsAndClearsTheDescriptionAndPreview()
        OnUiThread(Sub()
                       Dim main = OpenSettings(Config())
                       Hover(main.cbBlood, "OnMouseEnter")
                       Assert.StartsWith("Blood", main.txtDesc.Text)
                       Hover(main.cbBlood, "OnMouseLeave")
                       Assert.Equal("", main.txtDesc.Text)
                       Hover(main.cbJump, "OnMouseEnter")
                       ' cbJump's hover shows a preview image, and leaving clears the image again.
                       Assert.NotNull(main.pbImgPrev.BackgroundImage)
                       Hover(main.cbJump, "OnMouseLeave")
                       Assert.Null(main.pbImgPrev.BackgroundImage)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        OnUiThread(Sub()
                       Dim main = OpenSettings(Config())
                       main.ExitToolStripMenuItem1.PerformClick()
                       ' Exit closes the window, and closing a window opened with Show disposes
                       ' it.
                       Assert.True(main.IsDisposed)
                   End Sub)
    End Sub
End Class
