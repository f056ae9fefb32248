''' <summary>
''' Access IDs and message IDs used by the Player and Mixer windows. The access IDs are the ones
''' frmUserControl stores for the same rights, and the ones the windows pass as plain numbers.
''' </summary>
Module modEnumerations

    ''' <summary>
    ''' Access IDs passed to User.CheckAccess from a Mixer window.
    ''' </summary>
    Public Enum FunctionType
        MixerChange = 36
        MixerLoadCommonPreset = 37
        MixerLoadUserPreset = 38
        MixerSaveUserPreset = 39
        MixerRenameUserPreset = 40
        MixerPreview = 41
        MixerMixNow = 42
        MixerEnableDisableAuto = 115
        MixerPrefade = 194
    End Enum

    ''' <summary>
    ''' Message IDs passed to Info.QueueMessage. Events marks a message with no help topic of its
    ''' own; UserHelp.ShowHelp opens the general topic for any ID below 100.
    ''' </summary>
    Public Enum enumMsgAudience
        Events = 0
    End Enum

    ''' <summary>
    ''' Access IDs passed to User.CheckAccess from a Player window.
    ''' </summary>
    Public Enum enumSecureObjects
        PlayerFontSize = 6
        PlayerTempoSet = 9
        PlayerPitchSet = 10
        PlayerRateSet = 11
        PlayerShowStatusBar = 74
        PlayerChangeOutput = 76
        PlayerChangeSource = 83
        PlayerChangeMixer = 84
        PlayerKeyMapping = 136
        PlayerToolbarButtons = 137
        PlayerToolbarText = 138
    End Enum

End Module
