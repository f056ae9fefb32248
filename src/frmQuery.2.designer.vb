Partial Class frmQuery
    Inherits System.Windows.Forms.Form

    Friend WithEvents ctmtb1KeysFilter As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeysAddMode As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1EditButtonTextMode As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1SetAllButtonTextModesToDefault As System.Windows.Forms.MenuItem
    Friend WithEvents chkActiveAssignments As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowToolBar As System.Windows.Forms.CheckBox
    Friend WithEvents gbDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowStatusBar As System.Windows.Forms.CheckBox
    Friend WithEvents ctmListShowMS As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListShowHour As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListShowHourNever As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListShowHour60 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListShowHourAlways As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents Media1 As AudioDjStudio.AudioDjStudio
    Friend WithEvents ctmListRefreshAllFields As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents chkPopulateOtherDBFields As System.Windows.Forms.CheckBox
    Friend WithEvents gbDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents gbKeyboard As System.Windows.Forms.GroupBox
    Friend WithEvents cmbPreviouslyPlayed As System.Windows.Forms.ComboBox
    Friend WithEvents gbErrorCorrection As System.Windows.Forms.GroupBox
    Friend WithEvents cmbPlayedInSession As System.Windows.Forms.ComboBox
    Friend WithEvents ctmQuery As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmQueryActive As System.Windows.Forms.MenuItem
    Friend WithEvents ctmQueryCreateCopy As System.Windows.Forms.MenuItem
    Friend WithEvents ctmQueryDefaultSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmQueryHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1HideMe As System.Windows.Forms.MenuItem
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSearchTextHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem37 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLocationsHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem38 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb2Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolSearchModeHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem40 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolSearchInHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem42 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolFilterHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem43 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolAddHelp As System.Windows.Forms.MenuItem

End Class
