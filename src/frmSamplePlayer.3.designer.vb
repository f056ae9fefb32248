Partial Public Class frmSamplePlayer
    Inherits System.Windows.Forms.Form

    Friend WithEvents ctmOutputHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleIDsHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmColumnSelectorsHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem37 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmVolumeHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem38 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSamplePlayerCreateCopy As System.Windows.Forms.MenuItem
    Friend WithEvents sbpSuppress As System.Windows.Forms.StatusBarPanel

    Friend WithEvents tpKeyboard As System.Windows.Forms.TabPage
    Friend WithEvents tpDisplay As System.Windows.Forms.TabPage
    Friend WithEvents tpErrorChecking As System.Windows.Forms.TabPage
    Friend WithEvents tpControl As System.Windows.Forms.TabPage

    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Wrappable As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem40 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem41 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Hide As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem43 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSamplesVUMeters As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleProgressText As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleProgressTextRPercent As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleProgressTextETime As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleProgressTextRTime As System.Windows.Forms.MenuItem
    Friend WithEvents ctmSampleProgressTextEPercent As System.Windows.Forms.MenuItem

End Class
