Partial Class frmPreferences
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbOutputChannel10 As System.Windows.Forms.ComboBox
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents tc1 As System.Windows.Forms.TabControl
    Friend WithEvents tpMedia As System.Windows.Forms.TabPage
    Friend WithEvents gbOutput As System.Windows.Forms.GroupBox
    Friend WithEvents ctmOutputChecksHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents chkMono10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMono1 As System.Windows.Forms.CheckBox
    Friend WithEvents tpDatabase As System.Windows.Forms.TabPage
    Friend WithEvents chkDBMaintain As System.Windows.Forms.CheckBox
    Friend WithEvents chkDBOffAir As System.Windows.Forms.CheckBox
    Friend WithEvents chkDBModified As System.Windows.Forms.CheckBox
    Friend WithEvents chkDBLocate As System.Windows.Forms.CheckBox
    Friend WithEvents chkDBRemoveMissing As System.Windows.Forms.CheckBox
    Friend WithEvents chkDBAutoSave As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblCurrentRecord As System.Windows.Forms.Label
    Friend WithEvents lblCurrentFile As System.Windows.Forms.Label
    Friend WithEvents tcDatabase As System.Windows.Forms.TabControl
    Friend WithEvents tmrDBStats As System.Windows.Forms.Timer
    Friend WithEvents lblRecords As System.Windows.Forms.Label
    Friend WithEvents lblUnsavedChanges As System.Windows.Forms.Label
    Friend WithEvents lblLastSaved As System.Windows.Forms.Label
    Friend WithEvents lblDBSize As System.Windows.Forms.Label
    Friend WithEvents tpHistory As System.Windows.Forms.TabPage
    Friend WithEvents chkDBExtendSearch As System.Windows.Forms.CheckBox
    Friend WithEvents chkHistoryEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents sfd1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblHistoryFile As System.Windows.Forms.Label
    Friend WithEvents ctmHistoryFile As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
End Class
