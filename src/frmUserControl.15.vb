' Lets a user pick a stored configuration profile from cmbConfig and edit single options through
' checkboxes, with both paths writing into the shared UserData array. Choosing an entry at index 3
' or above loads that configuration file into UserData, records its name in slot 200 and reruns
' SetUp to refresh the controls. The handler refuses manual picks of the first three entries, so
' only code can select them. Three flags coordinate this: ConfigChange lets code select entries 0
' to 2, LoadingUserConfigs silences the combo handler, and LoadingUsers stops checkbox events
' raised during SetUp from writing back. A checkbox edit moves the combo to entry 1 without
' loading a file.
Option Strict Off
Option Explicit On 

Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects one of the first three entries through the normal handler. With ConfigChange set,
    ''' the handler passes its manual-pick guard, records the entry as LastSelectedConfig and then
    ''' exits at its index check, so no file is loaded. Setting SelectedIndex raises
    ''' SelectedIndexChanged synchronously, so clearing the flag right afterwards is enough. If the
    ''' index is already selected, no event is raised and LastSelectedConfig stays as it was.
    ''' </summary>
    Private Sub SelectNonConfig(ByVal IndexID As Integer)

        ConfigChange = True
        cmbConfig.SelectedIndex = IndexID
        ConfigChange = False

    End Sub

    ''' <summary>
    ''' Runs on every selection change, whether it comes from the user or from code. It exits at
    ''' once while LoadingUserConfigs is set. Otherwise it refuses an entry below index 3 unless
    ''' code has set ConfigChange. An accepted entry updates LastSelectedConfig before the index and
    ''' admin checks, so even entries that load nothing become the target of later reverts.
    ''' </summary>
    Private Sub cmbConfig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbConfig.SelectedIndexChanged

        '** also called in form load
        If LoadingUserConfigs = True Then Exit Sub

        '** this is the skipper 
        If cmbConfig.SelectedIndex <= 2 And ConfigChange = False Then
            'select previous
            Info.QueueMessage("The first three user configurations are for information only and can't be selected manually", 422)
            ' Restores the last accepted entry. For example, if the last accepted entry was
            ' "Night" at index 4 and the user picks index 1, message 422 is queued and the combo
            ' goes back to "Night". Assigning SelectedItem can raise this handler again, so the
            ' restored entry passes through the same checks.
            cmbConfig.SelectedItem = LastSelectedConfig
            '** don't do anymore after that 
            Exit Sub
        End If

        '** this is a legit selection
        LastSelectedConfig = cmbConfig.SelectedItem

        '** profiles 0,1 and 2 are for commentry only. They can't be savede to the user file
        If cmbConfig.SelectedIndex <= 2 Then Exit Sub

        '** admin control
        If UserData(0) = AdminUser Then Exit Sub

        '** load this users data 
        User.Load((UserFiles & cmbConfig.SelectedItem & UserConfigFilesExt), True)

        '** save the User files
        UserData(200) = cmbConfig.SelectedItem

        '** refresh the users profile select
        LoadingUsers = True
        ' LoadingUsers stays set around SetUp so that any CheckedChanged events it raises return
        ' early in SetUserData. Without this they would move the combo to entry 1 and overwrite
        ' the values just loaded.
        SetUp()
        LoadingUsers = False

        ' Reached only for an accepted entry at index 3 or above and a non-admin user. For
        ' example, choosing "Night" loads UserFiles & "Night" & UserConfigFilesExt, stores "Night"
        ' in UserData(200) and queues message 1114.
        Info.QueueMessage("Profile for user '" & UserData(0) & "' changed to '" & cmbConfig.SelectedItem & "' user configuration", 1114)

    End Sub

    ''' <summary>
    ''' Restores the combo to the configuration named in UserData(200) without loading that
    ''' configuration's file.
    ''' </summary>
    Private Sub SelectUserConfig()

        Dim idx As Integer, CfgData As String

        '** try and read the users select pref, else just select the first user
        CfgData = UserData(200)
        idx = Processor.FindInCombo(cmbConfig, CfgData)

        ' Index 3 and above is selected silently. Any lower value from FindInCombo falls back to
        ' entry 0.
        If idx > 2 Then
            ' LoadingUserConfigs makes the handler exit immediately, so this selection neither
            ' reloads the file nor updates LastSelectedConfig.
            LoadingUserConfigs = True
            cmbConfig.SelectedIndex = idx
            LoadingUserConfigs = False
        Else
            SelectNonConfig(0)
        End If

    End Sub

    ''' <summary>
    ''' Every checkbox handler goes through here. Outside SetUp it marks the profile as edited by
    ''' moving the combo to entry 1, one of the information-only entries. The handler is silenced
    ''' during that change, so no load, refusal message or LastSelectedConfig update happens. Then
    ''' it writes Data into UserData at DataID.
    ''' </summary>
    Private Sub SetUserData(ByVal DataID As Integer, ByVal Data As Integer)

        '** not while installing
        If LoadingUsers = True Then Exit Sub

        '** set the user config
        LoadingUserConfigs = True
        cmbConfig.SelectedIndex = 1
        UserData(DataID) = Data
        LoadingUserConfigs = False

    End Sub

    Private Sub chkMediaOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMediaOpen.CheckedChanged
        ' Each handler below maps one checkbox to a fixed UserData slot, passing Int of the check
        ' state, which is 0 when the box is cleared. The slot numbers are the only link between a
        ' control and its UserData entry.
        SetUserData(133, Int(chkMediaOpen.Checked))
    End Sub

    Private Sub chkMediaPreviousNext_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMediaPreviousNext.CheckedChanged
        SetUserData(187, Int(chkMediaPreviousNext.Checked))
    End Sub

    Private Sub chkMediaSave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMediaSave.CheckedChanged
        SetUserData(188, Int(chkMediaSave.Checked))
    End Sub

    Private Sub chkMediaClear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMediaClear.CheckedChanged
        SetUserData(189, Int(chkMediaClear.Checked))
    End Sub

    Private Sub chkMediaAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMediaAdd.CheckedChanged
        SetUserData(190, Int(chkMediaAdd.Checked))
    End Sub

    Private Sub chkMediaEditAdditional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMediaEditAdditional.CheckedChanged
        SetUserData(191, Int(chkMediaEditAdditional.Checked))
    End Sub

    Private Sub chkMediaEditApplication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMediaEditApplication.CheckedChanged
        SetUserData(192, Int(chkMediaEditApplication.Checked))
    End Sub

    ''' <summary>
    ''' History options use slot 127 and then the run from 169 to 181.
    ''' </summary>
    Private Sub chkHistoryOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryOpen.CheckedChanged
        SetUserData(127, Int(chkHistoryOpen.Checked))
    End Sub

    Private Sub chkHistoryResults_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryResults.CheckedChanged
        SetUserData(169, Int(chkHistoryResults.Checked))
    End Sub

    Private Sub chkHistoryUpdate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryUpdate.CheckedChanged
        SetUserData(170, Int(chkHistoryUpdate.Checked))
    End Sub

    Private Sub chkHistoryPopulate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryPopulate.CheckedChanged
        SetUserData(171, Int(chkHistoryPopulate.Checked))
    End Sub

    Private Sub chkHistoryDuplicates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryDuplicates.CheckedChanged
        SetUserData(172, Int(chkHistoryDuplicates.Checked))
    End Sub

    Private Sub chkHistoryDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryDate.CheckedChanged
        SetUserData(173, Int(chkHistoryDate.Checked))
    End Sub

    Private Sub chkHistoryTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryTime.CheckedChanged
        SetUserData(174, Int(chkHistoryTime.Checked))
    End Sub

    Private Sub chkHistoryOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryOutput.CheckedChanged
        SetUserData(175, Int(chkHistoryOutput.Checked))
    End Sub

    Private Sub chkHistoryMedia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryMedia.CheckedChanged
        SetUserData(176, Int(chkHistoryMedia.Checked))
    End Sub

    Private Sub chkHistoryUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryUser.CheckedChanged
        SetUserData(177, Int(chkHistoryUser.Checked))
    End Sub

    Private Sub chkHistoryAir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryAir.CheckedChanged
        SetUserData(178, Int(chkHistoryAir.Checked))
    End Sub

    Private Sub chkHistoryCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryCopy.CheckedChanged
        SetUserData(179, Int(chkHistoryCopy.Checked))
    End Sub

    Private Sub chkHistorySelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistorySelect.CheckedChanged
        SetUserData(180, Int(chkHistorySelect.Checked))
    End Sub

    Private Sub chkHistoryFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistoryFile.CheckedChanged
        SetUserData(181, Int(chkHistoryFile.Checked))
    End Sub

    ''' <summary>
    ''' Filter options use slots 197 to 199 and 201 to 206. Slot 200 is skipped because the combo
    ''' handler stores the selected configuration name there.
    ''' </summary>
    Private Sub chkFiltersSettings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersSettings.CheckedChanged
        SetUserData(197, Int(chkFiltersSettings.Checked))
    End Sub

    Private Sub chkFiltersLoad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersLoad.CheckedChanged
        SetUserData(198, Int(chkFiltersLoad.Checked))
    End Sub

    Private Sub chkFiltersSave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersSave.CheckedChanged
        SetUserData(199, Int(chkFiltersSave.Checked))
    End Sub

    Private Sub chkFiltersRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersRow.CheckedChanged
        SetUserData(201, Int(chkFiltersRow.Checked))
    End Sub

    Private Sub chkFiltersColumn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersColumn.CheckedChanged
        SetUserData(202, Int(chkFiltersColumn.Checked))
    End Sub

    Private Sub chkFiltersUse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersUse.CheckedChanged
        SetUserData(203, Int(chkFiltersUse.Checked))
    End Sub

    Private Sub chkFiltersField_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersField.CheckedChanged
        SetUserData(204, Int(chkFiltersField.Checked))
    End Sub

    Private Sub chkFiltersCriteria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersCriteria.CheckedChanged
        SetUserData(205, Int(chkFiltersCriteria.Checked))
    End Sub

    Private Sub chkFiltersText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersText.CheckedChanged
        SetUserData(206, Int(chkFiltersText.Checked))
    End Sub

    ''' <summary>
    ''' Filter copy uses slot 186, outside the run of the other filter options.
    ''' </summary>
    Private Sub chkFiltersCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersCopy.CheckedChanged
        SetUserData(186, Int(chkFiltersCopy.Checked))
    End Sub

    ''' <summary>
    ''' The toolbar options from here to the end use the consecutive slots 160 to 168.
    ''' </summary>
    Private Sub chkFiltersTBHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersTBHide.CheckedChanged
        SetUserData(160, Int(chkFiltersTBHide.Checked))
    End Sub

    Private Sub chkFiltersTBKeys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersTBKeys.CheckedChanged
        SetUserData(161, Int(chkFiltersTBKeys.Checked))
    End Sub

    Private Sub chkFiltersTBButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersTBButtons.CheckedChanged
        SetUserData(162, Int(chkFiltersTBButtons.Checked))
    End Sub

    Private Sub chkFiltersTBText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersTBText.CheckedChanged
        SetUserData(163, Int(chkFiltersTBText.Checked))
    End Sub

    Private Sub chkFiltersTBWrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersTBWrap.CheckedChanged
        SetUserData(164, Int(chkFiltersTBWrap.Checked))
    End Sub

    Private Sub chkFiltersStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersStyle.CheckedChanged
        SetUserData(165, Int(chkFiltersStyle.Checked))
    End Sub

    Private Sub chkFiltersNew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersNew.CheckedChanged
        SetUserData(166, Int(chkFiltersNew.Checked))
    End Sub

    Private Sub chkFiltersClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersClose.CheckedChanged
        SetUserData(167, Int(chkFiltersClose.Checked))
    End Sub

    Private Sub chkFiltersResize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltersResize.CheckedChanged
        SetUserData(168, Int(chkFiltersResize.Checked))
    End Sub

End Class
