Option Strict Off
Option Explicit On
Partial Class frmQuery
    Inherits System.Windows.Forms.Form
	Friend WithEvents ctmRecentFontSizeDefault As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayerActive As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer1 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer2 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer3 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer4 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer5 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer6 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer7 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer8 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer9 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayer10 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListAddToSamplePlayerSep As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListSamplePlayerAddMode As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListSamplePlayerAddModeTopToBottom As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListSamplePlayerAddModeLeftToRight As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListSamplePlayerAddModeSelectedBlanks As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListCopy As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListCopyAsText As System.Windows.Forms.MenuItem
	Friend WithEvents ctmListCopyAsFiles As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem33 As System.Windows.Forms.MenuItem
	Friend WithEvents tbbSearchText As System.Windows.Forms.ToolBarButton
	Friend WithEvents tbbAddMode As System.Windows.Forms.ToolBarButton
	Friend WithEvents ctmtb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem41 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem47 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem52 As System.Windows.Forms.MenuItem
    Friend WithEvents tabSettings As System.Windows.Forms.TabControl
    Friend WithEvents ctmtb1Buttons As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1ButtonsStart As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1ButtonsCancel As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsShowSearchText As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsSearchMode As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1ButtonsSearchIn As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1ButtonsFilter As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1ButtonsAddMode As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1Keys As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1KeysDefaults As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1KeysStart As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1KeysCancel As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1KeysSearchText As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1KeysSearchMode As System.Windows.Forms.MenuItem
	Friend WithEvents ctmtb1KeysSearchIn As System.Windows.Forms.MenuItem
End Class
