Partial Class frmUserControl
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkMediaClear As System.Windows.Forms.CheckBox
    Friend WithEvents chkMediaAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkMediaEditAdditional As System.Windows.Forms.CheckBox
    Friend WithEvents chkMediaEditApplication As System.Windows.Forms.CheckBox
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents chkPlayerCopyMove As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage39 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage40 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMixersPrefade As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersProgressText As System.Windows.Forms.CheckBox
    Friend WithEvents chkSamplePlayersVUMeters As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersSettings As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersLoad As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersSave As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersRow As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersColumn As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersUse As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersField As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersCriteria As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltersText As System.Windows.Forms.CheckBox
End Class
