' Maps the options form's checkboxes, combo boxes and numeric inputs onto key/value writes in one
' config file, with one FileHelpers call per key. SaveSettings runs top to bottom. It first sets
' or clears the file's read-only attribute, then writes the on/off keys, then keys picked by
' combo-box text, then raw numeric and text values. The attribute change and the rollback use the
' path held in a label on FirstRunCheck. The helper calls get only a key and a value, so the
' target file is not chosen here. A backup named autoexec_original in the working directory is the
' rollback source when any step throws.
Imports System.IO

Namespace BlackOpsConfig
Partial Public Class Main
    Inherits Form

    ''' <summary>
    ''' Pushes every control's state into the config file named by FirstRunCheck.Label1.Text. Any
    ''' exception in the Try restores the file from autoexec_original and shows a warning. A setting
    ''' whose control matches no branch leaves its key unchanged.
    ''' </summary>
    Private Sub SaveSettings()
        ' One Try wraps every step, so a throw at any key skips all later keys as well as the
        ' temp-file delete and the success message. The restore in the Catch rewrites only the
        ' file's contents, so an attribute change made just below stays in place.
        Try
            If cbReadOnly.Checked = True Then
                ' File.SetAttributes replaces the whole attribute set with the value given. After
                ' this line ReadOnly is the only attribute on the file, and flags such as Hidden
                ' or Archive are dropped.
                File.SetAttributes(My.Forms.FirstRunCheck.Label1.Text, FileAttributes.ReadOnly)
            Else
                FileEditing.FileHelpers.RemoveFileAttribute(My.Forms.FirstRunCheck.Label1.Text, FileAttribute.ReadOnly)
            End If
            If cbDrawFPS.Checked = True Then
                ' This key goes through the text helper with the strings "1" and "0", while the
                ' other on/off keys below pass the integers 1 and 0 to the number helper.
                FileEditing.FileHelpers.ReplaceSettingText("cg_drawFPS", "1")
            Else
                FileEditing.FileHelpers.ReplaceSettingText("cg_drawFPS", "0")
            End If
            If cbMultiGPU.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_multiGPU", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_multiGPU", 0)
            End If
            If cbMultiThread.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_smp_enable", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_smp_enable", 0)
            End If
            If cbFullSc.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_fullScreen", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_fullScreen", 0)
            End If
            ' The mapping here is inverted. A checked box writes 0 to ui_skipCinematics and an
            ' unchecked box writes 1.
            If cbGameMus.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("ui_skipCinematics", 0)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("ui_skipCinematics", 1)
            End If
            If cbAllowDL.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("sv_allowDownload", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("sv_allowDownload", 0)
            End If
            If cbBlood.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_blood", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_blood", 0)
            End If
            If cbBulletShells.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawBulletHits", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawBulletHits", 0)
            End If
            If cbFlame.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_forceLodBias", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_forceLodBias", 0)
            End If
            ' A single checkbox drives two keys, and both always get the same value, 1 when
            ' checked or 0 when unchecked.
            If cbWater.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_reflectionProbeGenerate", 1)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_waterSimQuality", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_reflectionProbeGenerate", 0)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_waterSimQuality", 0)
            End If
            If cbDoF.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_dof_enable", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_dof_enable", 0)
            End If
            If cbRagdoll.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("ragdoll_enable", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("ragdoll_enable", 0)
            End If
            If cbDynEnv.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_dynamicFX", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_dynamicFX", 0)
            End If
            If cbHUD.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawFPSLabels", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawFPSLabels", 0)
            End If
            If cbHeatDist.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_zfarskGetRidOfDepthOfDeath", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_zfarskGetRidOfDepthOfDeath", 0)
            End If
            If cbCrosshair.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawCrosshair", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawCrosshair", 0)
            End If
            If cbSmoke.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_smc_enable", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_smc_enable", 0)
            End If
            If cbShadows.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_dynamicLodsEnabled", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_dynamicLodsEnabled", 0)
            End If
            If cbSpecMap.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_specularMaps", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_specularMaps", 0)
            End If
            If cbBullImp.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_enablePlayerDynamicIndirectShadows", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_enablePlayerDynamicIndirectShadows", 0)
            End If
            If cbGlow.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_showGlow", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_showGlow", 0)
            End If
            If cbVSync.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_vsync", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("r_vsync", 0)
            End If

            ' These on/off blocks follow the same pattern as above: checked writes 1 and unchecked
            ' writes 0 to one key.
            If cbJump.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("pmove_viewBobEnabled", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("pmove_viewBobEnabled", 0)
            End If
            If cbBreath.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("pmove_breadthPersonalSpace", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("pmove_breadthPersonalSpace", 0)
            End If
            If cbLagometer.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawLagometer", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawLagometer", 0)
            End If
            If cbSnapshot.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawSnapshot", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("cg_drawSnapshot", 0)
            End If

            If cbMotionBlur.Checked = True Then
                FileEditing.FileHelpers.ReplaceSettingNumber("pmove_vipmEnabled", 1)
            Else
                FileEditing.FileHelpers.ReplaceSettingNumber("pmove_vipmEnabled", 0)
            End If
            ' Each preset writes the same four keys, and the branch is picked by an exact match on
            ' the combo text. The three mip-bias keys fall as quality rises: Normal gives 3, Pro
            ' gives 2, Extra gives 1 and Recommended gives 0. Low matches Recommended except that
            ' r_texFilterAnisoMax is 0 instead of 1.
            If cbTexQual.Text = "Normal" Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterAnisoMax", 1)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterMipBias", 3)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHighMipBias", 3)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHigherMipBias", 3)
            ElseIf cbTexQual.Text = "Pro" Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterAnisoMax", 1)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterMipBias", 2)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHighMipBias", 2)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHigherMipBias", 2)
            ElseIf cbTexQual.Text = "Extra" Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterAnisoMax", 1)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterMipBias", 1)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHighMipBias", 1)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHigherMipBias", 1)
            ElseIf cbTexQual.Text = "Recommended" Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterAnisoMax", 1)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterMipBias", 0)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHighMipBias", 0)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHigherMipBias", 0)
            ElseIf cbTexQual.Text = "Low" Then
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterAnisoMax", 0)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_texFilterMipBias", 0)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHighMipBias", 0)
                FileEditing.FileHelpers.ReplaceSettingNumber("r_nommHigherMipBias", 0)
            End If
            ' The three filter choices map to the strings "0", "1" and "2" in that order. For
            ' example, "Trilinear" writes "1" to r_texFilterDisableBasic.
            If cbTexFilt.Text = "Bilinear" Then
                FileEditing.FileHelpers.ReplaceSettingText("r_texFilterDisableBasic", "0")
            ElseIf cbTexFilt.Text = "Trilinear" Then
                FileEditing.FileHelpers.ReplaceSettingText("r_texFilterDisableBasic", "1")
            ElseIf cbTexFilt.Text = "Off" Then
                FileEditing.FileHelpers.ReplaceSettingText("r_texFilterDisableBasic", "2")
            End If
            ' "Auto" writes the literal word auto, and the fixed ratios write digit strings. For
            ' example, choosing "16:10" writes "2" to r_aspectRatio.
            If cbAspRatio.Text = "Auto" Then
                FileEditing.FileHelpers.ReplaceSettingText("r_aspectRatio", "auto")
            ElseIf cbAspRatio.Text = "5:4" Then
                FileEditing.FileHelpers.ReplaceSettingText("r_aspectRatio", "0")
            ElseIf cbAspRatio.Text = "4:3" Then
                FileEditing.FileHelpers.ReplaceSettingText("r_aspectRatio", "1")
            ElseIf cbAspRatio.Text = "16:10" Then
                FileEditing.FileHelpers.ReplaceSettingText("r_aspectRatio", "2")
            End If
            ' NumericUpDown.Value is a Decimal, and CInt rounds half to even. A value of 2.5
            ' writes 2, while 3.5 writes 4.
            FileEditing.FileHelpers.ReplaceSettingNumber("r_aaSamples", CInt(numAASamp.Value))
            FileEditing.FileHelpers.ReplaceSettingNumber("r_maxAnisotropy", CInt(numAnisFilt.Value))
            FileEditing.FileHelpers.ReplaceSettingNumber("vid_xpos", CInt(numAnisFilt.Value))
            ' The combo texts for resolution and refresh rate are written exactly as shown, with
            ' no parsing or checking. Whatever the user typed or picked becomes the setting.
            FileEditing.FileHelpers.ReplaceSettingText("r_customMode", cbReso.Text)
            FileEditing.FileHelpers.ReplaceSettingText("r_displayRefresh", cbRefRate.Text)
            FileEditing.FileHelpers.ReplaceSettingNumber("con_numChatLines", CInt(numChatLines.Value))
            FileEditing.FileHelpers.ReplaceSettingNumber("r_lodScaleRigid", CInt(numLights.Value))
            ' The division happens in Decimal before the conversion to Double. A spinner value of
            ' 75 writes 0.75.
            FileEditing.FileHelpers.ReplaceSettingDecimal("uav_minscale", CDbl(numUAV.Value / 100))
            ' The spinner value is scaled up by 1000. A value of 2 writes 2000 through the decimal
            ' helper.
            FileEditing.FileHelpers.ReplaceSettingDecimal("sv_networkFps", CDbl(numChat.Value * 1000))
            FileEditing.FileHelpers.ReplaceSettingNumber("player_sprintTime", CInt(numRagdoll.Value))
            FileEditing.FileHelpers.ReplaceSettingNumber("pmove_airstop", CInt(numYOU.Value))
            FileEditing.FileHelpers.ReplaceSettingNumber("maxfps", CInt(numMaxFPS.Value))
            ' This line is reached only after every key above has been written without an
            ' exception. The name is relative, so it resolves against the current working
            ' directory. File.Delete does not throw when the file is absent.
            File.Delete("autoexec_tmp")
            ' The success message is shown only after the whole sequence finishes, including the
            ' delete.
            MsgBox("Written to config!", vbInformation, "Information")
        Catch ex As Exception
            ' The backup name is relative, so it resolves against the current working directory.
            ' If that copy cannot be read, the exception is raised inside this Catch block and
            ' goes up to the caller.
            ' Replaces the whole config with the backup text, so every change written before the
            ' failure is rolled back, not only the failing key.
            File.WriteAllText(My.Forms.FirstRunCheck.Label1.Text, File.ReadAllText("autoexec_original"))
            ' The warning appears only once the backup text has been written back. Until then the
            ' user sees no message about the failure.
            MsgBox("Failed to write to config!", MsgBoxStyle.Exclamation, "Major Warning")
        End Try
    End Sub


End Class
End Namespace
