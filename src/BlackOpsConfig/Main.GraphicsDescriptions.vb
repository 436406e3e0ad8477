' A Windows Forms partial class that cleans player name and clan tag text, shows hover help for
' graphics options, and backs up a config file before saving. The name and tag handlers first
' strip certain characters from both text boxes and write the cleaned text back. They then mirror
' it into labels, and either copy the name to the clipboard or write the tag to a file. Each
' option control's MouseEnter fills txtDesc, and its MouseLeave clears it; a few also show an
' image in pbImgPrev and remove it again on leave. Saving asks for confirmation, calls
' BackupConfigFile, then calls SaveSettings.
Imports System.IO

Namespace BlackOpsConfig
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the copy button. It rebuilds both labels from the cleaned text boxes and puts only
    ''' the player name on the clipboard; the clan tag label is updated but never copied.
    ''' </summary>
    Private Sub CopyPlayerName(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyName.Click
        ' Every "m" and every "ν" is removed, and the result goes back into the text box, so the
        ' user sees the cleaned name. For example, "Swarm" becomes "Swar".
        txtPlName.Text = Replace(txtPlName.Text,"m","")
        txtPlName.Text = Replace(txtPlName.Text,"ν","")

        ' The clan tag is cleaned the same way, so lblClanTag below never holds a removed
        ' character.
        txtClanTag.Text = Replace(txtClanTag.Text,"m","")
        txtClanTag.Text = Replace(txtClanTag.Text,"ν","")

        ' An empty tag clears the label instead of showing empty brackets. Otherwise "ABC" is
        ' shown as "[ABC]".
        If txtClanTag.Text = "" Then
            lblClanTag.Text = ""
        Else
            lblClanTag.Text = "["  & txtClanTag.Text & "]"
        End If

        ' The name label matches the cleaned name exactly; no tag or bracket is added to it.
        lblPlName.Text = txtPlName.Text
        ' The clipboard gets the label text, which equals the cleaned txtPlName.Text set on the
        ' line above.
        Clipboard.SetDataObject (lblPlName.Text)
    End Sub

    ''' <summary>
    ''' Runs on the clan tag button. Its cleaning steps are the same as CopyPlayerName; it differs
    ''' only in the label delimiters and in writing to a file instead of the clipboard.
    ''' </summary>
    Private Sub ExportClanTag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClanTag.Click
        txtPlName.Text = Replace(txtPlName.Text,"m","")
        txtPlName.Text = Replace(txtPlName.Text,"ν","")

        txtClanTag.Text = Replace(txtClanTag.Text,"m","")
        txtClanTag.Text = Replace(txtClanTag.Text,"ν","")

        If txtClanTag.Text = "" Then
            lblClanTag.Text = ""
        Else
            ' The tag gets the same "¡" character on both sides, so "ABC" is shown as "¡ABC¡".
            lblClanTag.Text = "¡" & txtClanTag.Text & "¡"
        End If

        lblPlName.Text = txtPlName.Text
        ' The file gets the bare cleaned tag, not the label with its delimiters. WriteAllText
        ' creates or overwrites the file at this fixed path, and an empty tag leaves an empty
        ' file. An I/O or access error propagates out of the click handler.
        File.WriteAllText("c:\CODSTUFF.txt",txtClanTag.Text)
    End Sub

    ''' <summary>
    ''' Sends a Tab keystroke when txtDesc gets focus, which moves focus on to the next control in
    ''' tab order. The description box then acts as display-only text that cannot be typed into.
    ''' </summary>
    Private Sub txtDesc_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc.Enter
        SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Each option control's MouseEnter handler, like this one, overwrites txtDesc with that
    ''' option's help text. The matching MouseLeave handler further down empties it again.
    ''' </summary>
    Private Sub cbBlood_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBlood.MouseEnter
        txtDesc.Text = "Blood Hit Squibs - Toggles whether or not to show gore on contact!"
    End Sub

    Private Sub cbBulletShells_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBulletShells.MouseEnter
        txtDesc.Text = "Draw Shells - Choose whether or not shells will be ejected from your weapon and fall to the floor!"
    End Sub

    Private Sub cbFlame_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFlame.MouseEnter
        txtDesc.Text = "Flame Trails Minixgibs - Toggles whether or not to show flame trails and mini gibs!"
    End Sub

    Private Sub cbWater_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbWater.MouseEnter
        txtDesc.Text = "Water Ripples/Animate Sand - Toggles whether or not bullets/explosives contact animates sand and water!"
    End Sub

    Private Sub cbDoF_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDoF.MouseEnter
        txtDesc.Text = "Depth of Field - Still yet to figure out what this..."
    End Sub

    Private Sub cbRagdoll_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRagdoll.MouseEnter
        txtDesc.Text = "Ragdolls - Choose if bodies will react to physics when shot!"
    End Sub

    ''' <summary>
    ''' Same Tab trick as txtDesc_Enter, so the GPU name box passes focus on instead of keeping it.
    ''' </summary>
    Private Sub txtGPUName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGPUName.Enter
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub cbDynEnv_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDynEnv.MouseEnter
        txtDesc.Text = "Dynamic Environment - Choose whether or not ParticleFX and Destructables are active on screen and WILL AFFECT FPS!"
    End Sub

    Private Sub cbHUD_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHUD.MouseEnter
        txtDesc.Text = "Hud - Choose to show the heads-up display overlay, Unchecked means to be hidden!"
    End Sub

    Private Sub cbHeatDist_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHeatDist.MouseEnter
        txtDesc.Text = "Heat Distortion - Makes things Hazy Heat Distortion when found in a group!"
    End Sub

    Private Sub cbCrosshair_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCrosshair.MouseEnter
        txtDesc.Text = "CrossHair Enable - Show the Crosshair, when unchecked it's invisible. Weapon still fires but pointer is invisible."
    End Sub

    Private Sub cbSmoke_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSmoke.MouseEnter
        txtDesc.Text = "Draw Smoke - Choose if wall impacts will produce smoke effects!"
    End Sub

    Private Sub cbShadows_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShadows.MouseEnter
        txtDesc.Text = "Shadows - Depending on GFX settings determines if shadows will appear on the Terrain and your Players!"
    End Sub

    Private Sub cbSpecMap_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSpecMap.MouseEnter
        txtDesc.Text = "Specular Maps - Turn On to have highlight/glare effects. When OFF graphics look dull and lifeless 99% of time unless Texture Filter is High!"
    End Sub

    Private Sub cbBullImp_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBullImp.MouseEnter
        txtDesc.Text = "Draw Impacts - Choose whether or not you'll see impacts when shot contact a surface!"
    End Sub

    Private Sub cbGlow_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGlow.MouseEnter
        txtDesc.Text = "Particle Glow - Light Sources used on various Dynamic Destructables! ((LAGGY ON SHITE PCs))!"
    End Sub

    Private Sub cbMotionBlur_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMotionBlur.MouseEnter
        txtDesc.Text = "Motion Blur - Choose if screen will blur when aiming down sights or a vibrates when an Explosion goes off near you!"
    End Sub

    Private Sub cbVSync_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVSync.MouseEnter
        txtDesc.Text = "Vertical SYNC - Enables VSYNC. Choose to sync frames with monitor Refresh Rate. Affects FPS!"
    End Sub

    Private Sub cbJump_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbJump.MouseEnter
        txtDesc.Text = "Jump Slice - Voodoo shit effect..."
        ' Only cbJump, cbBreath, cbLagometer, cbSnapshot and Label29 set a preview image. Their
        ' own MouseLeave handlers are the only ones that reset it.
        pbImgPrev.BackgroundImage = ConfigImages.ImageResources.IconFolder()
    End Sub

    Private Sub cbBreath_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBreath.MouseEnter
        txtDesc.Text = "Breath - Choose whether to show breath when in a cold area!"
        pbImgPrev.BackgroundImage = ConfigImages.ImageResources.IconSave()
    End Sub

    Private Sub cbLagometer_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLagometer.MouseEnter
        txtDesc.Text = "Connectivity - Lagometer shows little icon when making contact with server. Also adds a few FPS if Unchecked!"
        pbImgPrev.BackgroundImage = ConfigImages.ImageResources.IconHelp()
    End Sub

    Private Sub cbSnapshot_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSnapshot.MouseEnter
        txtDesc.Text = "Snapshot - Choose Wether to make Snapshot Processing Auto, Discrete or Off!"
        pbImgPrev.BackgroundImage = ConfigImages.ImageResources.IconColor()
    End Sub

    ''' <summary>
    ''' Clears the help text so it does not stay visible after the pointer moves off the checkbox.
    ''' Leave handlers for controls without an image leave pbImgPrev untouched.
    ''' </summary>
    Private Sub cbBlood_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBlood.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbBulletShells_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBulletShells.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbFlame_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFlame.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbWater_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbWater.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbDoF_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDoF.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbRagdoll_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRagdoll.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbDynEnv_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDynEnv.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbHUD_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHUD.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbHeatDist_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHeatDist.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbCrosshair_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCrosshair.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbSmoke_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSmoke.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbShadows_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShadows.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbSpecMap_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSpecMap.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbBullImp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBullImp.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbGlow_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGlow.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbMotionBlur_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMotionBlur.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbVSync_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVSync.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub cbJump_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbJump.MouseLeave
        txtDesc.Text = ""
        ' Setting BackgroundImage to Nothing empties the preview box. Without this, the icon from
        ' cbJump would stay until another image was set.
        pbImgPrev.BackgroundImage = Nothing
    End Sub

    Private Sub cbBreath_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBreath.MouseLeave
        txtDesc.Text = ""
        pbImgPrev.BackgroundImage = Nothing
    End Sub

    Private Sub cbLagometer_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLagometer.MouseLeave
        txtDesc.Text = ""
        pbImgPrev.BackgroundImage = Nothing
    End Sub

    Private Sub cbSnapshot_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSnapshot.MouseLeave
        txtDesc.Text = ""
        pbImgPrev.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' Label27, Label28 and Label30 give help for the Auto, Discrete and Off snapshot choices that
    ''' cbSnapshot's text lists.
    ''' </summary>
    Private Sub Label27_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label27.MouseEnter
        txtDesc.Text = "Auto would mean that the game would dynamically control snapshot smoothing."
    End Sub

    Private Sub Label27_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label27.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub Label28_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label28.MouseEnter
        txtDesc.Text = "Discrete would mean that the smoothing would be kept at a fixed value."
    End Sub

    Private Sub Label28_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label28.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub Label30_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label30.MouseEnter
        txtDesc.Text = "Off means that there is no snapshot smoothing done."
    End Sub

    Private Sub Label30_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label30.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub Label29_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.MouseEnter
        txtDesc.Text = "Texture Specular seemed to have had lighter shades on some things after checking it out!"
        ' Among the labels, only Label29 also shows a preview image. Label29_MouseLeave clears it.
        pbImgPrev.BackgroundImage = ConfigImages.ImageResources.IconLoad()
    End Sub

    Private Sub Label29_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.MouseLeave
        txtDesc.Text = ""
        pbImgPrev.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' Label23 and Label24 only change the help text; they have no image.
    ''' </summary>
    Private Sub Label23_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.MouseEnter
        txtDesc.Text = "Texture Filter seemed to have lighter shades on some things after checking it out!"
    End Sub

    Private Sub Label23_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.MouseLeave
        txtDesc.Text = ""
    End Sub

    Private Sub Label24_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.MouseEnter
        txtDesc.Text = "Texture Resolution seemed to have lighter shades on some things after checking it out!"
    End Sub

    Private Sub Label24_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.MouseLeave
        txtDesc.Text = ""
    End Sub

    ''' <summary>
    ''' Handles the Save menu item. A Yes/No confirmation dialog decides whether the backup and the
    ''' save happen.
    ''' </summary>
    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        Dim result As System.Windows.Forms.DialogResult = MessageBox.Show("Do you want to Save File?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Nothing is touched unless the user picks Yes. The copy finishes before SaveSettings
        ' runs, and an exception in BackupConfigFile means SaveSettings is skipped.
        If result = Windows.Forms.DialogResult.Yes Then
            BackupConfigFile()
            SaveSettings()
        End If
    End Sub

    ''' <summary>
    ''' Copies the file whose path is in FirstRunCheck.Label1.Text to the fixed path
    ''' "C:\Config.xml". Any old copy there is deleted first, so if the read below throws, that old
    ''' copy is already gone and nothing replaces it.
    ''' </summary>
    Private Sub BackupConfigFile()
        If File.Exists("C:\Config.xml") Then
            File.Delete("C:\Config.xml")
        End If
        ' The source path is whatever text FirstRunCheck.Label1 holds when this runs; an empty or
        ' missing path makes ReadAllText throw.
        Dim contents As String = File.ReadAllText(FirstRunCheck.Label1.Text)
        ' The whole source text is held in memory and then written out. WriteAllText creates the
        ' target file again, since it was deleted above.
        File.WriteAllText("C:\Config.xml", contents)
    End Sub

End Class
End Namespace
