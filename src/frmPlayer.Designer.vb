Partial Class frmPlayer
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#Region " Variables "
    Friend WithEvents ctmToolPitch4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPitch8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPitch16 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPitch32 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolRate2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolRate4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolRate8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolRate16 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolRate32 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolPlaylistNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist9 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlaylist10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolMixerNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer8 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer9 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolMixer10 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmToolPlayerNone As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer3 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer5 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer6 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer7 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolPlayer8 As System.Windows.Forms.MenuItem
#End Region

#End Region

End Class
