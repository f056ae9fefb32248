Partial Class frmQuery
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuItem44 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmRecentHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem45 As System.Windows.Forms.MenuItem
    Friend WithEvents tpMedia As System.Windows.Forms.TabPage
    Friend WithEvents tpRecentSearchText As System.Windows.Forms.TabPage
    Friend WithEvents tpQuery As System.Windows.Forms.TabPage
    Friend WithEvents tpSettings As System.Windows.Forms.TabPage
    Friend WithEvents tmrSecond As System.Windows.Forms.Timer
    Friend WithEvents ctmListMediaInformation As System.Windows.Forms.MenuItem
    Friend WithEvents tpKeyboard As System.Windows.Forms.TabPage
    Friend WithEvents tpDisplay As System.Windows.Forms.TabPage
    Friend WithEvents tpDatabase As System.Windows.Forms.TabPage
    Friend WithEvents tbErrorCorrection As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Wrappable As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem46 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListRenameFile As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelect As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelectNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelectInvert As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelectFind As System.Windows.Forms.MenuItem
    Friend WithEvents ctmListSelectRandom As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem54 As System.Windows.Forms.MenuItem
    Friend WithEvents sbpDuration As System.Windows.Forms.StatusBarPanel
End Class
