Partial Public Class frmPreferences
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbOutput2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutput3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutput4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutput5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutput6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutput7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutput8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutput9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutput10 As System.Windows.Forms.ComboBox
    Friend WithEvents ctmOutputChecks As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmOutputChecksRename As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutputChecksReset As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmOutputChecksResetAll As System.Windows.Forms.MenuItem
    Friend WithEvents chkMonitor1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitor2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitor3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitor4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitor5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitor6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitor7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitor8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitor9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonitor10 As System.Windows.Forms.CheckBox
    Friend WithEvents Media1 As AudioDjStudio.AudioDjStudio
    Friend WithEvents cmbOutputChannel1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputChannel2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputChannel3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputChannel4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputChannel5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputChannel6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputChannel7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputChannel8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputChannel9 As System.Windows.Forms.ComboBox
End Class
