Partial Class frmEditionInformation
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl6Mixers As System.Windows.Forms.Label
    Friend WithEvents lbl6Queries As System.Windows.Forms.Label
    Friend WithEvents lbl6Playlists As System.Windows.Forms.Label
    Friend WithEvents lbl6SamplePlayers As System.Windows.Forms.Label
    Friend WithEvents lbl6Players As System.Windows.Forms.Label
    Friend WithEvents lblBuy1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBuy2 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBuy3 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBuy4 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBuy5 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBuy6 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBuyMain As System.Windows.Forms.LinkLabel
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents gbItems As System.Windows.Forms.GroupBox
    Friend WithEvents gbEdition As System.Windows.Forms.GroupBox
    Friend WithEvents gbLimits As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents picPlaylist As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents picSamplePlayer As System.Windows.Forms.PictureBox
    Friend WithEvents picMixer As System.Windows.Forms.PictureBox
    Friend WithEvents picFilter As System.Windows.Forms.PictureBox
    Friend WithEvents picQuery As System.Windows.Forms.PictureBox
    Friend WithEvents picUser As System.Windows.Forms.PictureBox
    Friend WithEvents lblItemsHelp As System.Windows.Forms.Label
    Friend WithEvents lblTitleEdition As System.Windows.Forms.Label
    Friend WithEvents lblTitleDesc As System.Windows.Forms.Label
    Friend WithEvents lblTitleNumber As System.Windows.Forms.Label
    Friend WithEvents lblUserItems As System.Windows.Forms.Label
    Friend WithEvents lblFilterItems As System.Windows.Forms.Label
    Friend WithEvents lblMixerItems As System.Windows.Forms.Label
    Friend WithEvents lblQueryItems As System.Windows.Forms.Label
    Friend WithEvents lblPlaylistItems As System.Windows.Forms.Label
    Friend WithEvents lblSamplePlayerItems As System.Windows.Forms.Label
    Friend WithEvents lblPlayerItems As System.Windows.Forms.Label
End Class
