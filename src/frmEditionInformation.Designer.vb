Partial Class frmEditionInformation
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblEdition1 As System.Windows.Forms.Label
    Friend WithEvents lblEdition2 As System.Windows.Forms.Label
    Friend WithEvents lblEdition3 As System.Windows.Forms.Label
    Friend WithEvents lblEdition4 As System.Windows.Forms.Label
    Friend WithEvents lblEdition5 As System.Windows.Forms.Label
    Friend WithEvents lblEdition6 As System.Windows.Forms.Label
    Friend WithEvents lbl1Players As System.Windows.Forms.Label
    Friend WithEvents lbl1SamplePlayers As System.Windows.Forms.Label
    Friend WithEvents lbl1Playlists As System.Windows.Forms.Label
    Friend WithEvents lbl1Queries As System.Windows.Forms.Label
    Friend WithEvents lbl1Mixers As System.Windows.Forms.Label
    Friend WithEvents lbl1Filters As System.Windows.Forms.Label
    Friend WithEvents lbl1Users As System.Windows.Forms.Label
    Friend WithEvents lbl2Users As System.Windows.Forms.Label
    Friend WithEvents lbl2Filters As System.Windows.Forms.Label
    Friend WithEvents lbl2Mixers As System.Windows.Forms.Label
    Friend WithEvents lbl2Queries As System.Windows.Forms.Label
    Friend WithEvents lbl2Playlists As System.Windows.Forms.Label
    Friend WithEvents lbl2SamplePlayers As System.Windows.Forms.Label
    Friend WithEvents lbl2Players As System.Windows.Forms.Label
    Friend WithEvents lbl3Users As System.Windows.Forms.Label
    Friend WithEvents lbl3Filters As System.Windows.Forms.Label
    Friend WithEvents lbl3Mixers As System.Windows.Forms.Label
    Friend WithEvents lbl3Queries As System.Windows.Forms.Label
    Friend WithEvents lbl3Playlists As System.Windows.Forms.Label
    Friend WithEvents lbl3SamplePlayers As System.Windows.Forms.Label
    Friend WithEvents lbl3Players As System.Windows.Forms.Label
    Friend WithEvents lbl4Users As System.Windows.Forms.Label
    Friend WithEvents lbl4Filters As System.Windows.Forms.Label
    Friend WithEvents lbl4Mixers As System.Windows.Forms.Label
    Friend WithEvents lbl4Queries As System.Windows.Forms.Label
    Friend WithEvents lbl4Playlists As System.Windows.Forms.Label
    Friend WithEvents lbl4SamplePlayers As System.Windows.Forms.Label
    Friend WithEvents lbl4Players As System.Windows.Forms.Label
    Friend WithEvents lbl5Users As System.Windows.Forms.Label
    Friend WithEvents lbl5Filters As System.Windows.Forms.Label
    Friend WithEvents lbl5Mixers As System.Windows.Forms.Label
    Friend WithEvents lbl5Queries As System.Windows.Forms.Label
    Friend WithEvents lbl5Playlists As System.Windows.Forms.Label
    Friend WithEvents lbl5SamplePlayers As System.Windows.Forms.Label
    Friend WithEvents lbl5Players As System.Windows.Forms.Label
    Friend WithEvents lbl6Users As System.Windows.Forms.Label
    Friend WithEvents lbl6Filters As System.Windows.Forms.Label
End Class
