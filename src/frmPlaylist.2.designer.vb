Partial Class frmPlaylist
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1EditButtonTextMode As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Wrappable As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1SetAllButtonTextModesToDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents tabSettings As System.Windows.Forms.TabControl
    Friend WithEvents tpDisplay As System.Windows.Forms.TabPage
    Friend WithEvents tpKeyboard As System.Windows.Forms.TabPage
    Friend WithEvents ctmAdvanceStyleSelected As System.Windows.Forms.MenuItem
    Friend WithEvents ctmAdvanceStyleSelectedRemove As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelectFindRandom As System.Windows.Forms.MenuItem
    Friend WithEvents tpErrorCorrection As System.Windows.Forms.TabPage
    Friend WithEvents tpConfirmations As System.Windows.Forms.TabPage
    Friend WithEvents ctmListMediaInformation As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmListFindMissingMediaExtended As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyRemove As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyAdvanceStyle As System.Windows.Forms.MenuItem
    Friend WithEvents ctmAdvanceStyleRandomRemove As System.Windows.Forms.MenuItem
    Friend WithEvents ctmAdvanceStyleRandom As System.Windows.Forms.MenuItem
End Class
