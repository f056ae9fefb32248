Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents ctmNotifyIconLogOnLogOff As System.Windows.Forms.MenuItem
    Friend WithEvents tbbTalkOver As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmtb1ButtonsTalkOver As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyTalkOver As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents sbpDB As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Media1 As AudioDjStudio.AudioDjStudio
    Friend WithEvents lblProgressDesc As System.Windows.Forms.Label
    Friend WithEvents mnuMainLock As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpCheckForUpdates As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsMediaInformation As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsHistoryReporter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsHistoryImporter As System.Windows.Forms.MenuItem
    Friend WithEvents sbpPlayerLink As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tbbSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbLinkAllPlayers As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbReLinkPlayers As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1LinkAllPlayers As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ReLinkAllPlayers As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsLinkAllPlayers As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsReLinkPlayers As System.Windows.Forms.MenuItem
    Friend WithEvents mnuControl As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem37 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem40 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuControlOnAir As System.Windows.Forms.MenuItem
    Friend WithEvents mnuControlTalk As System.Windows.Forms.MenuItem
    Friend WithEvents mnuControlLinkAllPlayers As System.Windows.Forms.MenuItem
    Friend WithEvents mnuControlReLinkPlayers As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowCloseAll As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Wrappable As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb4Hide As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb4FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb4FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb4FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb4FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmsb4FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWindowRestoreAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpSep2 As System.Windows.Forms.MenuItem
    Friend WithEvents sbpMessages As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuToolsSequenceMaker As System.Windows.Forms.MenuItem

#End Region

End Class
