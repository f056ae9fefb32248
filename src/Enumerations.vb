''' <summary>
''' Slots of PlayerData(WindowID, n) and PlayerDataDef(n), the same numbers the Player window uses
''' with plain indexes.
''' </summary>
Public Enum enumPlayerDataItems
    Tempo = 0
    Pitch = 1
    Rate = 2
    OutputID = 4
    sb2FontStyle = 20
    sb2FontSize = 21
    btnTittleShow = 22
    lblFontStyle = 24
    lblFontSize = 25
    PlaylistID = 34
    MixerID = 35
    StatusBarDisplay = 52
    chkAutoMixerAssign = 55
    RewindButton = 57
    FastFwdButton = 58
    chkShowAssignments = 60
    chkSampleFade = 64
    chkShowVolume = 69
    chkShowTempo = 70
    chkShowPitch = 71
    chkShowRate = 72
End Enum

''' <summary>
''' Indexes of Setting(n) for the ten outputs: their names and whether each is shown.
''' </summary>
Public Enum enumSettings
    Output1Name = 51
    Output2Name = 52
    Output3Name = 53
    Output4Name = 54
    Output5Name = 55
    Output6Name = 56
    Output7Name = 57
    Output8Name = 58
    Output9Name = 59
    Output10Name = 60
    Output1Show = 61
    Output2Show = 62
    Output3Show = 63
    Output4Show = 64
    Output5Show = 65
    Output6Show = 66
    Output7Show = 67
    Output8Show = 68
    Output9Show = 69
    Output10Show = 70
End Enum

''' <summary>
''' Indexes of Setting(n).
''' </summary>
Public Enum iSetting
    ''' <summary>The active Mixer window, -1 for none.</summary>
    ePlayer = 33
End Enum

''' <summary>
''' Indexes of Setting(n).
''' </summary>
Public Enum SettingName
    ''' <summary>The number of Sample Banks.</summary>
    Sampler_CurrentSampleBank = 71
End Enum

''' <summary>
''' Access IDs passed to User.CheckAccess from a Mixer window, as set in frmUserControl.
''' </summary>
Public Enum iAccess
    eCloseMixerWindow = 34
    eResizeMaximizeMinimizeMixerWindow = 35
End Enum

''' <summary>
''' Access IDs passed to User.CheckAccess from a Mixer window, as set in frmUserControl.
''' </summary>
Public Enum UserAction
    ChangeGUIFont = 32
    ChangeMixerValues = 36
End Enum

''' <summary>
''' Access IDs passed to User.CheckAccess from a Sample Player window, as set in frmUserControl.
''' </summary>
Public Enum AccessControlOption
    SamplePlayerBankResize = 51
    SamplePlayerPlay = 55
    SamplePlayerAdd = 56
    SamplePlayerStop = 61
    SamplePlayerBankGoto = 62
    SamplePlayerColumnChangeSelected = 66
    SamplePlayerSelect = 67
End Enum

''' <summary>
''' Font style numbers stored in the settings tables, as in System.Drawing.FontStyle.
''' </summary>
Public Enum FontStyles
    Regular = 0
    Bold = 1
End Enum

''' <summary>
''' Message IDs passed to DebugControl.LogError.
''' </summary>
Public Enum DebugType
    Exception = 1134
End Enum

''' <summary>
''' Message IDs passed to DebugControl.LogError.
''' </summary>
Public Enum ErrorEventID
    HistoryFileWriteFailed = 197
    HistoryFileReadFailed = 198
    LogFilterSaveFailed = 199
    LogFilterLoadFailed = 200
End Enum

''' <summary>
''' Message IDs passed to Info.QueueMessage.
''' </summary>
Public Enum InfoEventID
    CannotShowHelp = 1109
    HelpFileNotFound = 1110
End Enum

''' <summary>
''' Message IDs passed to Info.QueueMessage for the unlock password.
''' </summary>
Public Enum MessageCodes
    MessUnlockPasswordNotChangedDueToWrongConfirmation = 1126
    MessUnlockPasswordNotSetEmpty = 1127
    MessUnlockPasswordNotSetDueToConfirmation = 1128
    MessUnlockPasswordSet = 1129
    MessUnlockPasswordNotClearedDueToWrongConfirmation = 1130
    MessUnlockPasswordCleared = 1131
End Enum

''' <summary>
''' Windows virtual-key codes.
''' </summary>
Public Enum VirtualKeys
    VK_BACK = &H8
    VK_RETURN = &HD
    VK_SHIFT = &H10
    VK_MENU = &H12
    VK_PAUSE = &H13
    VK_ESCAPE = &H1B
    VK_SPACE = &H20
    VK_PRIOR = &H21
    VK_NEXT = &H22
    VK_END = &H23
    VK_HOME = &H24
    VK_INSERT = &H2D
    VK_DELETE = &H2E
    VK_0 = &H30
    VK_1 = &H31
    VK_2 = &H32
    VK_3 = &H33
    VK_4 = &H34
    VK_5 = &H35
    VK_6 = &H36
    VK_7 = &H37
    VK_8 = &H38
    VK_9 = &H39
    VK_A = &H41
    VK_B = &H42
    VK_C = &H43
    VK_D = &H44
    VK_E = &H45
    VK_F = &H46
    VK_G = &H47
    VK_H = &H48
    VK_I = &H49
    VK_J = &H4A
    VK_K = &H4B
    VK_L = &H4C
    VK_M = &H4D
    VK_N = &H4E
    VK_O = &H4F
    VK_P = &H50
    VK_Q = &H51
    VK_R = &H52
    VK_S = &H53
    VK_T = &H54
    VK_U = &H55
    VK_V = &H56
    VK_W = &H57
    VK_X = &H58
    VK_Y = &H59
    VK_Z = &H5A
    VK_NUMPAD0 = &H60
    VK_NUMPAD1 = &H61
    VK_NUMPAD2 = &H62
    VK_NUMPAD3 = &H63
    VK_NUMPAD4 = &H64
    VK_NUMPAD5 = &H65
    VK_NUMPAD6 = &H66
    VK_NUMPAD7 = &H67
    VK_NUMPAD8 = &H68
    VK_NUMPAD9 = &H69
    VK_MULTIPLY = &H6A
    VK_ADD = &H6B
    VK_SUBTRACT = &H6D
    VK_DECIMAL = &H6E
    VK_DIVIDE = &H6F
    VK_F1 = &H70
    VK_F2 = &H71
    VK_F3 = &H72
    VK_F4 = &H73
    VK_F5 = &H74
    VK_F6 = &H75
    VK_F7 = &H76
    VK_F8 = &H77
    VK_F9 = &H78
    VK_F10 = &H79
    VK_F11 = &H7A
    VK_F12 = &H7B
    VK_F13 = &H7C
    VK_F14 = &H7D
    VK_F15 = &H7E
    VK_F16 = &H7F
    VK_F17 = &H80
    VK_F18 = &H81
    VK_F19 = &H82
    VK_F20 = &H83
    VK_F21 = &H84
    VK_F22 = &H85
    VK_F23 = &H86
    VK_F24 = &H87
    VK_NUMLOCK = &H90
    VK_SCROLL = &H91
End Enum
