Partial Class frmKeySelect
    Inherits System.Windows.Forms.Form

    Friend WithEvents ctmKeySelectMedium As System.Windows.Forms.MenuItem
    Friend WithEvents ctmKeySelectLarge As System.Windows.Forms.MenuItem
    Friend WithEvents ctmKeySelectFullScreen As System.Windows.Forms.MenuItem
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents ctmKeySelectHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
End Class
