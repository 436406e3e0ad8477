' Loads the main window's state when the form opens. Colours and a reminder flag come from the
' per-user Visual Basic settings store, and the tick boxes, drop-downs and number boxes are filled
' by querying the game config through helper checks. OnMainFormLoad drives the sequence and calls
' LoadSettingsIntoControls before it applies colours, so an exception raised there leaves the rest
' of the handler unrun. Hover and page-enter handlers write help text into the shared read-only
' txtDesc box. The preview button strips two characters from the player name and clan tag, builds
' the display labels and enables the copy buttons.
Option Explicit On
Option Strict On
Imports System.IO
Imports FileEditing

Namespace BlackOpsConfig
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub OnMainFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no default given, GetSetting returns an empty string when the "dir" key was never
        ' saved, so the box starts blank on a first run.
        TextBox2.Text = GetSetting(Application.ProductName, Application.ProductName, "dir")
        ' Turns off the check that raises InvalidOperationException when a control is touched from
        ' a thread other than the one that created it.
        CheckForIllegalCrossThreadCalls = False
        Me.BringToFront()
        ' Appends a space, the user name and a full stop to whatever text the label already holds,
        ' so running this twice would append twice.
        Label1.Text += " " & GetUserName() & "."
        ' Runs before the colour settings are read, so a failure while reading the config stops
        ' the colours and reminder state from being applied.
        LoadSettingsIntoControls()
        ' txtDesc is the shared help panel that the hover and page handlers below overwrite, so
        ' users must not edit it.
        txtDesc.ReadOnly = True
        txtDesc.Text = "Name Of Player"
        ' Only the exact string "1" selects the system colours; a missing key falls back to "0"
        ' and takes the saved RGB colours instead.
        If GetSetting(Application.ProductName, Application.ProductName, "UseDefaultColors", "0") = "1" Then
            MyBase.BackColor = Color.FromKnownColor(KnownColor.Control)
            MnuStrTitleBar.BackColor = Color.FromKnownColor(KnownColor.Control)
            ' GetBrightness returns HSL lightness from 0 to 1; a dark background such as pure
            ' black (0) gets white menu text, a lighter one gets black.
            If MyBase.BackColor.GetBrightness() <= 0.5 Then
                FileToolStripMenuItem1.ForeColor = Color.White
                EditToolStripMenuItem1.ForeColor = Color.White
                HelpToolStripMenuItem1.ForeColor = Color.White
            Else
                FileToolStripMenuItem1.ForeColor = Color.Black
                EditToolStripMenuItem1.ForeColor = Color.Black
                HelpToolStripMenuItem1.ForeColor = Color.Black
            End If
        Else
            ' A missing RGB key reads as the system Control colour.
            MyBase.BackColor = Color.FromArgb(CInt(GetSetting(Application.ProductName, Application.ProductName, "RGB1", CStr(SystemColors.Control.ToArgb()))))
            ' The form ends up with the RGB2 colour, and the brightness test below is made against
            ' that final value.
            MyBase.BackColor = Color.FromArgb(CInt(GetSetting(Application.ProductName, Application.ProductName, "RGB2", CStr(SystemColors.Control.ToArgb()))))
            ' The "0" default converts to ARGB 0, which is fully transparent black, when no RGB3
            ' key exists.
            MnuStrTitleBar.BackColor = Color.FromArgb(CInt(GetSetting(Application.ProductName, Application.ProductName, "RGB3", "0")))
            ' The menu text colour follows the form's background, not the menu strip's own colour.
            If MyBase.BackColor.GetBrightness() <= 0.5 Then
                FileToolStripMenuItem1.ForeColor = Color.White
                EditToolStripMenuItem1.ForeColor = Color.White
                HelpToolStripMenuItem1.ForeColor = Color.White
            Else
                FileToolStripMenuItem1.ForeColor = Color.Black
                EditToolStripMenuItem1.ForeColor = Color.Black
                HelpToolStripMenuItem1.ForeColor = Color.Black
            End If
        End If
        ' Exit Sub skips the unchecking step, so the item is unticked only when the key is missing
        ' or holds anything other than "1".
        If GetSetting(Application.ProductName, Application.ProductName, "RemindMe", "0") = "1" Then
            RemindMeToSaveToolStripMenuItem.Checked = True
            Exit Sub
        End If
        RemindMeToSaveToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Sets each control from the game config in a fixed order; several blocks of checks write the
    ''' same control, so reordering them changes which value wins.
    ''' </summary>
    Private Sub LoadSettingsIntoControls()
        ' The config path comes from the label on the FirstRunCheck form. GetAttributes throws if
        ' that file does not exist.
        If ((IO.File.GetAttributes(My.Forms.FirstRunCheck.Label1.Text) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly) Then
            ' The box mirrors the file's current read-only attribute rather than a saved
            ' preference.
            cbReadOnly.Checked = True
        Else
            cbReadOnly.Checked = False
        End If
        ' Note the negation: the box is ticked whenever this text check returns False.
        If Not ContainsSettingText("player_drawspeed", "0") Then
            cbDrawFPS.Checked = True
        Else
            cbDrawFPS.Checked = False
        End If
        ' Each of these one-line Ifs sets the box both ways, so any earlier state of the control
        ' is replaced.
        If (ContainsSettingNumber("r_multiGPU", 1)) Then cbMultiGPU.Checked = True Else cbMultiGPU.Checked = False
        If (ContainsSettingNumber("r_multigpu_noframesync", 1)) Then cbMultiThread.Checked = True Else cbMultiThread.Checked = False
        If (ContainsSettingNumber("r_fullscreen", 1)) Then cbFullSc.Checked = True Else cbFullSc.Checked = False
        If (ContainsSettingNumber("snd_gamemusic", 0)) Then cbGameMus.Checked = True Else cbGameMus.Checked = False
        If (ContainsSettingNumber("cl_allowDownload", 1)) Then cbAllowDL.Checked = True Else cbAllowDL.Checked = False
        If (ContainsSettingNumber("cg_bloodEnable", 1)) Then cbBlood.Checked = True Else cbBlood.Checked = False
        If (ContainsSettingNumber("cg_brassTime", 1)) Then cbBulletShells.Checked = True Else cbBulletShells.Checked = False
        If (ContainsSettingNumber("r_flameFX", 1)) Then cbFlame.Checked = True Else cbFlame.Checked = False
        ' VB's And on Booleans evaluates both calls, and the box is ticked only when both checks
        ' return True.
        If (ContainsSettingNumber("r_waterWave", 1) And ContainsSettingNumber("r_dof_enable", 1)) Then cbWater.Checked = True Else cbWater.Checked = False
        If (ContainsSettingNumber("r_dof_enable", 1)) Then cbDoF.Checked = True Else cbDoF.Checked = False
        If (ContainsSettingNumber("ragdoll_enable", 1)) Then cbRagdoll.Checked = True Else cbRagdoll.Checked = False
        If (ContainsSettingNumber("r_dynamicFX", 1)) Then cbDynEnv.Checked = True Else cbDynEnv.Checked = False
        If (ContainsSettingNumber("cg_drawRadar", 1)) Then cbHUD.Checked = True Else cbHUD.Checked = False
        If (ContainsSettingNumber("r_heatHaze", 1)) Then cbHeatDist.Checked = True Else cbHeatDist.Checked = False
        If (ContainsSettingNumber("cg_crosshairAtten", 1)) Then cbCrosshair.Checked = True Else cbCrosshair.Checked = False
        If (ContainsSettingNumber("r_smokeFX", 1)) Then cbSmoke.Checked = True Else cbSmoke.Checked = False
        If (ContainsSettingNumber("r_shadowMapDepthSize", 1)) Then cbShadows.Checked = True Else cbShadows.Checked = False
        If (ContainsSettingNumber("r_specularMap", 1)) Then cbSpecMap.Checked = True Else cbSpecMap.Checked = False
        If (ContainsSettingNumber("r_specularCustomMaps", 1)) Then cbBullImp.Checked = True Else cbBullImp.Checked = False
        If (ContainsSettingNumber("r_glow", 1)) Then cbGlow.Checked = True Else cbGlow.Checked = False
        If (ContainsSettingNumber("r_vsync", 1)) Then cbVSync.Checked = True Else cbVSync.Checked = False
        If (ContainsSettingNumber("player_sustainAmmo", 1)) Then cbJump.Checked = True Else cbJump.Checked = False
        If (ContainsSettingNumber("player_breath", 1)) Then cbBreath.Checked = True Else cbBreath.Checked = False
        If (ContainsSettingNumber("cg_drawFPS", 1)) Then cbLagometer.Checked = True Else cbLagometer.Checked = False
        If (ContainsSettingNumber("cg_drawSnapshot", 1)) Then cbSnapshot.Checked = True Else cbSnapshot.Checked = False
        ' These five tests run independently, so if more than one matches, the last matching line
        ' decides the selection; if none matches, the combo box keeps its current item.
        If ContainsSettingNumber("r_picmip", 1) And ContainsSettingNumber("r_spec", 3) And ContainsSettingNumber("r_distortionOffset", 3) Then cbTexQual.SelectedItem = "Extasy"
        If ContainsSettingNumber("r_picmip", 1) And ContainsSettingNumber("r_spec", 2) And ContainsSettingNumber("r_distortionOffset", 2) Then cbTexQual.SelectedItem = "Xtreme"
        If ContainsSettingNumber("r_picmip", 1) And ContainsSettingNumber("r_spec", 1) And ContainsSettingNumber("r_distortionOffset", 1) Then cbTexQual.SelectedItem = "Extreme"
        If ContainsSettingNumber("r_picmip", 1) And ContainsSettingNumber("r_spec", 0) And ContainsSettingNumber("r_distortionOffset", 0) Then cbTexQual.SelectedItem = "High"
        If ContainsSettingNumber("r_picmip", 0) And ContainsSettingNumber("r_spec", 0) And ContainsSettingNumber("r_distortionOffset", 0) Then cbTexQual.SelectedItem = "Medium"
        ' As with texture quality, a later match overrides an earlier one, and with no match the
        ' selection is left unchanged.
        If ContainsSettingText("r_texFilterDFAnisoMax", "16") Then cbTexFilt.SelectedItem = "16x"
        If ContainsSettingText("r_texFilterDFAnisoMax", "8") Then cbTexFilt.SelectedItem = "8x"
        If ContainsSettingText("r_texFilterDFAnisoMax", "4") Then cbTexFilt.SelectedItem = "4x"
        ' All four resolutions map to the same item, so only whether any of them matches matters
        ' here.
        If ContainsSettingText("r_customMode", "2560x1600") Then cbAspRatio.SelectedItem = "16:10"
        If ContainsSettingText("r_customMode", "1920x1200") Then cbAspRatio.SelectedItem = "16:10"
        If ContainsSettingText("r_customMode", "1680x1050") Then cbAspRatio.SelectedItem = "16:10"
        If ContainsSettingText("r_customMode", "1440x900") Then cbAspRatio.SelectedItem = "16:10"
        ' Only ever ticks the box; when the check fails, the control keeps whatever state it
        ' already had.
        If ContainsSettingNumber("r_motionblur_enable", 1) Then cbMotionBlur.Checked = True
        ' CDec throws on a value that is not numeric, and NumericUpDown.Value throws if the number
        ' lies outside the control's Minimum and Maximum.
        numAASamp.Value = CDec(ReadSettingValue("r_aaSamples"))
        numAnisFilt.Value = CDec(ReadSettingValue("r_texFilterAnisoMax"))
        cbReso.SelectedItem = ReadSettingValue("r_customMode")
        cbRefRate.SelectedItem = ReadSettingValue("r_displayRefresh")
        numChatLines.Value = CDec(ReadSettingValue("ui_recentMissionCount"))
        numLights.Value = CDec(ReadSettingValue("lightmapOverrideSize"))
        ' Val returns 0 for text that does not start with a number instead of throwing; a stored
        ' 0.5 becomes 50 in the box.
        numUAV.Value = CDec(Val(ReadSettingValue("scr_uav_scalar")) * 100)
        ' The stored value is divided by 1000, so 25000 shows as 25.
        numChat.Value = CDec(Val(ReadSettingValue("con_outputSliderPos")) / 1000)
        numRagdoll.Value = CDec(ReadSettingValue("ragdoll_max_life"))
        numYOU.Value = CDec(ReadSettingValue("player_bloodOverlayScaleY"))
        txtGPUName.Text = ReadSettingValue("r_gpuName")
        numMaxFPS.Value = CDec(ReadSettingValue("com_maxfps"))
        numMaxPackets.Value = CDec(ReadSettingValue("com_maxpackets"))
        numSnaps.Value = CDec(ReadSettingValue("cl_maxSnapshots"))
        numPacketDup.Value = CDec(ReadSettingValue("net_networkRateMax"))
        ' CInt truncates nothing here but does round a fractional value to the nearest integer
        ' (banker's rounding) before it is widened to Decimal.
        numRate.Value = CInt(ReadSettingValue("rate"))
    End Sub


#Region "Mouse Hover Information in Combination with the Tooltips"


    ''' <summary>
    ''' Hover text is written on MouseEnter only; nothing here clears it on leave, so it stays until
    ''' another handler replaces it.
    ''' </summary>
    Private Sub cbAllowDL_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAllowDL.MouseEnter
        txtDesc.Text = "This will toggle wether or not file downloads will be allowed by the client."
    End Sub

    Private Sub cbGameMus_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGameMus.MouseEnter
        txtDesc.Text = "This will toggle the in game music at runtime."
    End Sub

    Private Sub cbFullSc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFullSc.MouseEnter
        txtDesc.Text = "This will toggle wether your PC is ran in full screen mode or not.  This is not recommended for dual monitor users (the game will not minimize when you click away from it)."
    End Sub

    Private Sub cbReadOnly_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbReadOnly.MouseEnter
        txtDesc.Text = "This will toggle wether to make your config file read only.  If read only, your file cannot be overwritten."
    End Sub

    ''' <summary>
    ''' Shows step-by-step instructions while the name-creator page has focus; vbCr separates the
    ''' steps.
    ''' </summary>
    Private Sub pgNameCreator_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pgNameCreator.Enter
        txtDesc.Text = "Step 1: Enter your player’s name in the box below. " & vbCr & "Step 2: Enter any clan tag in 4 characters or fewer into the clan tag text box. " & vbCr & "Step 3: Click on the ""Update Name"" button to create your name. " & vbCr & "Step 4: Enter in your desired start tag into the CVars name box." & vbCr & "Step 5: To finish click on the ""Copy Name"" button to copy and create the code."
    End Sub

    ''' <summary>
    ''' Pairs with the Enter handler above so the instructions vanish when focus leaves the page.
    ''' </summary>
    Private Sub ClearDescription(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pgNameCreator.Leave
        txtDesc.Text = ""
    End Sub

    Private Sub OnNoOpEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Does nothing when the player name is empty, and in that case the clan tag is not cleaned
    ''' either.
    ''' </summary>
    Private Sub SanitizeNameAndClanTag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click

        If txtPlName.Text <> "" Then
            ' Removes every occurrence of the characters with codes 20 and 775 from both boxes
            ' before anything is displayed.
            txtPlName.Text = Replace(txtPlName.Text, ChrW(20), "")
            txtPlName.Text = Replace(txtPlName.Text, ChrW(775), "")
            txtClanTag.Text = Replace(txtClanTag.Text, ChrW(20), "")
            txtClanTag.Text = Replace(txtClanTag.Text, ChrW(775), "")
            ' An empty tag gives an empty label; otherwise the tag is wrapped in brackets, so
            ' "ABC" shows as "[ABC]".
            If txtClanTag.Text = "" Then
                lblClanTag.Text = ""
            Else
                lblClanTag.Text = "["
                lblClanTag.Text += txtClanTag.Text
                lblClanTag.Text += "]"
            End If
            lblPlName.Text = txtPlName.Text
            ' The copy and clan-tag buttons become usable only after a successful preview and are
            ' not disabled again here.
            btnCopyName.Enabled = True
            btnClanTag.Enabled = True
        End If
    End Sub


#End Region

End Class
End Namespace
