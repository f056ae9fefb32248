Partial Public Class frmMixer
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents ctmImageLoadCommonNext As System.Windows.Forms.MenuItem
    Friend WithEvents ctmImageLoadCommonPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ctmImageAuto As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents tb1 As System.Windows.Forms.ToolBar
    Friend WithEvents tbbAuto As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMixNow As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbPreview As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmMixer As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmtb1Key As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1SetAllToDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Buttons As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1EditButtonTextMode As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1SetAllButtonTextModesToDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSize As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeIncrease As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDecrease As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontSizeDefault As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1FontBold As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem37 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1HideMe As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem38 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1Help As System.Windows.Forms.MenuItem
    Friend WithEvents tab1 As System.Windows.Forms.TabControl
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpFadeName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpMixTime As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpOutPlayer As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpInPlayer As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sb2 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpMixPosition As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpOutVol As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpInVol As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tpMixer As System.Windows.Forms.TabPage
    Friend WithEvents tpSettings As System.Windows.Forms.TabPage
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsAuto As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsMix As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1ButtonsPreview As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem40 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyAuto As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyMix As System.Windows.Forms.MenuItem
    Friend WithEvents ctmtb1KeyPreview As System.Windows.Forms.MenuItem
    Friend WithEvents gbDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowToolbar As System.Windows.Forms.CheckBox

#End Region

End Class
