Partial Class frmMain
	Inherits System.Windows.Forms.Form

    Friend WithEvents ctmtb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Hide As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpHelpTopics As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpWhichEdition As System.Windows.Forms.MenuItem
    Friend WithEvents sbpKeys As System.Windows.Forms.StatusBarPanel
    Friend WithEvents rtbEULA As System.Windows.Forms.RichTextBox
    Friend WithEvents chkEULAAgree As System.Windows.Forms.CheckBox
    Friend WithEvents cmdContinue As System.Windows.Forms.Button
    Friend WithEvents cmdReject As System.Windows.Forms.Button
    Friend WithEvents ctmWindow As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuWindowHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem95 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb4Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem146 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem147 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ctmHelpEULA As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb3ShowHelpOnSpecific As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem48 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbOnAir As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmtb1Key As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyPlayer As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeySamplePlayer As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyPlaylist As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyQuery As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyMixer As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyFilter As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Buttons As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsPlayer As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsSamplePlayer As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsPlaylist As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsQuery As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsMixer As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsFilter As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsOnAir As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyOnAir As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1EditButtonTextMode As System.Windows.Forms.MenuItem
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents ctmtb1SetAllButtonTextModesToDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents ctmNotifyIconClose As System.Windows.Forms.MenuItem

End Class
