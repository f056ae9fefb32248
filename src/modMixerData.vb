''' <summary>
''' Slots of MixerData(WindowID, n), the same numbers the Mixer window uses with plain indexes,
''' and the message IDs of the Mixer window.
''' </summary>
Module modMixerData

    Public Const MixerPreset1Name As Integer = 19
    Public Const MixerPreset2Name As Integer = 20
    Public Const MixerPreset3Name As Integer = 21
    Public Const MixerPreset4Name As Integer = 22
    Public Const MixerPreset5Name As Integer = 23
    Public Const MixerPreset6Name As Integer = 24
    Public Const MixerPreset7Name As Integer = 25
    Public Const MixerPreset8Name As Integer = 26
    Public Const MixerPreset9Name As Integer = 27
    Public Const MixerPreset10Name As Integer = 28
    ''' <summary>Name of the preset last loaded or saved, shown in the status bar.</summary>
    Public Const MixerPresetName As Integer = 29

    ' Each user preset keeps five values, in the order of slots 7 to 11: fade out start, fade out
    ' time, fade in start, fade in time and start media at.
    Public Const MixerPreset1FadeOutStart As Integer = 30
    Public Const MixerPreset1FadeOutTime As Integer = 31
    Public Const MixerPreset1FadeInStart As Integer = 32
    Public Const MixerPreset1FadeInTime As Integer = 33
    Public Const MixerPreset1StartMediaAt As Integer = 34
    Public Const MixerPreset2FadeOutStart As Integer = 35
    Public Const MixerPreset2FadeOutTime As Integer = 36
    Public Const MixerPreset2FadeInStart As Integer = 37
    Public Const MixerPreset2FadeInTime As Integer = 38
    Public Const MixerPreset2StartMediaAt As Integer = 39
    Public Const MixerPreset3FadeOutStart As Integer = 40
    Public Const MixerPreset3FadeOutTime As Integer = 41
    Public Const MixerPreset3FadeInStart As Integer = 42
    Public Const MixerPreset3FadeInTime As Integer = 43
    Public Const MixerPreset3StartMediaAt As Integer = 44
    Public Const MixerPreset4FadeOutStart As Integer = 45
    Public Const MixerPreset4FadeOutTime As Integer = 46
    Public Const MixerPreset4FadeInStart As Integer = 47
    Public Const MixerPreset4FadeInTime As Integer = 48
    Public Const MixerPreset4StartMediaAt As Integer = 49
    Public Const MixerPreset5FadeOutStart As Integer = 50
    Public Const MixerPreset5FadeOutTime As Integer = 51
    Public Const MixerPreset5FadeInStart As Integer = 52
    Public Const MixerPreset5FadeInTime As Integer = 53
    Public Const MixerPreset5StartMediaAt As Integer = 54
    Public Const MixerPreset6FadeOutStart As Integer = 55
    Public Const MixerPreset6FadeOutTime As Integer = 56
    Public Const MixerPreset6FadeInStart As Integer = 57
    Public Const MixerPreset6FadeInTime As Integer = 58
    Public Const MixerPreset6StartMediaAt As Integer = 59
    Public Const MixerPreset7FadeOutStart As Integer = 60
    Public Const MixerPreset7FadeOutTime As Integer = 61
    Public Const MixerPreset7FadeInStart As Integer = 62
    Public Const MixerPreset7FadeInTime As Integer = 63
    Public Const MixerPreset7StartMediaAt As Integer = 64
    Public Const MixerPreset8FadeOutStart As Integer = 65
    Public Const MixerPreset8FadeOutTime As Integer = 66
    Public Const MixerPreset8FadeInStart As Integer = 67
    Public Const MixerPreset8FadeInTime As Integer = 68
    Public Const MixerPreset8StartMediaAt As Integer = 69
    Public Const MixerPreset9FadeOutStart As Integer = 70
    Public Const MixerPreset9FadeOutTime As Integer = 71
    Public Const MixerPreset9FadeInStart As Integer = 72
    Public Const MixerPreset9FadeInTime As Integer = 73
    Public Const MixerPreset9StartMediaAt As Integer = 74
    Public Const MixerPreset10FadeOutStart As Integer = 75
    Public Const MixerPreset10FadeOutTime As Integer = 76
    Public Const MixerPreset10FadeInStart As Integer = 77
    Public Const MixerPreset10FadeInTime As Integer = 78
    Public Const MixerPreset10StartMediaAt As Integer = 79

    ''' <summary>Non-zero while a mix, preview or prefade runs (StartMix sets it to -1).</summary>
    Public Const MixerMixing As Integer = 80
    ''' <summary>Non-zero while the running mix is a preview.</summary>
    Public Const MixerPreviewing As Integer = 81
    ''' <summary>Auto mix switch: 0 is off, any other value is on.</summary>
    Public Const MixerAutomix As Integer = 98

    ''' <summary>
    ''' Message IDs passed to Info.QueueMessage from a Mixer window.
    ''' </summary>
    Public Enum MessageType
        MixerPresetSaved = 1038
        MixerPreviewWhileMixing = 1049
        MixerAlreadyPreviewing = 1050
        MixerPrefadeAlreadyMixing = 1051
        MixerPrefadeAlreadyPlaying = 1052
        MixerAlreadyMixing = 1053
        MixerMixWhilePreviewing = 1054
        MixerNotRenamed = 1056
        MixerRenamedPreset = 1057
        MixerPresetLoaded = 1058
    End Enum

End Module
