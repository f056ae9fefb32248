Partial Class frmInfoMessages
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents sbpMessageCount As System.Windows.Forms.StatusBarPanel
	Friend WithEvents lvwInfoMessages As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ctmForm As System.Windows.Forms.ContextMenu
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmFormClear As System.Windows.Forms.MenuItem
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ctmHelpOnSpecific As System.Windows.Forms.MenuItem
	Friend WithEvents ctmFormHelp As System.Windows.Forms.MenuItem
	Friend WithEvents ctmFormRefresh As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmInfoMessages As System.Windows.Forms.ContextMenu
	Friend WithEvents ctmInfoMessagesHelp As System.Windows.Forms.MenuItem
	Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents ctmsb1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmsb1Help As System.Windows.Forms.MenuItem
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmInfoMessages))
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.sbpMessageCount = New System.Windows.Forms.StatusBarPanel
        Me.lvwInfoMessages = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ctmForm = New System.Windows.Forms.ContextMenu
        Me.ctmFormRefresh = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ctmFormClear = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ctmHelpOnSpecific = New System.Windows.Forms.MenuItem
        Me.ctmFormHelp = New System.Windows.Forms.MenuItem
        Me.ctmInfoMessages = New System.Windows.Forms.ContextMenu
        Me.ctmInfoMessagesHelp = New System.Windows.Forms.MenuItem
        Me.ctmsb1 = New System.Windows.Forms.ContextMenu
        Me.ctmsb1Help = New System.Windows.Forms.MenuItem
        CType(Me.sbpMessageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sb1
        '
        Me.sb1.ContextMenu = Me.ctmsb1
        Me.sb1.Location = New System.Drawing.Point(0, 240)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpMessageCount})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(464, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 0
        '
        'sbpMessageCount
        '
        Me.sbpMessageCount.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpMessageCount.Icon = CType(resources.GetObject("sbpMessageCount.Icon"), System.Drawing.Icon)
        Me.sbpMessageCount.Width = 464
        '
        'lvwInfoMessages
        '
        Me.lvwInfoMessages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvwInfoMessages.ContextMenu = Me.ctmForm
        Me.lvwInfoMessages.FullRowSelect = True
        Me.lvwInfoMessages.Location = New System.Drawing.Point(8, 8)
        Me.lvwInfoMessages.MultiSelect = False
        Me.lvwInfoMessages.Name = "lvwInfoMessages"
        Me.lvwInfoMessages.Size = New System.Drawing.Size(448, 224)
        Me.lvwInfoMessages.TabIndex = 1
        Me.lvwInfoMessages.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Message"
        Me.ColumnHeader1.Width = 500
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Help Topic ID"
        '
        'ctmForm
        '
        Me.ctmForm.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmFormRefresh, Me.MenuItem2, Me.ctmFormClear, Me.MenuItem3, Me.ctmHelpOnSpecific, Me.ctmFormHelp})
        '
        'ctmFormRefresh
        '
        Me.ctmFormRefresh.Index = 0
        Me.ctmFormRefresh.Text = "Refresh list"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'ctmFormClear
        '
        Me.ctmFormClear.Index = 2
        Me.ctmFormClear.Text = "Clear message list"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = "-"
        '
        'ctmHelpOnSpecific
        '
        Me.ctmHelpOnSpecific.Index = 4
        Me.ctmHelpOnSpecific.Text = "Show help on this specific message"
        '
        'ctmFormHelp
        '
        Me.ctmFormHelp.Index = 5
        Me.ctmFormHelp.Text = "Show help on this"
        '
        'ctmInfoMessages
        '
        Me.ctmInfoMessages.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmInfoMessagesHelp})
        '
        'ctmInfoMessagesHelp
        '
        Me.ctmInfoMessagesHelp.Index = 0
        Me.ctmInfoMessagesHelp.Text = "Show help on this"
        '
        'ctmsb1
        '
        Me.ctmsb1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmsb1Help})
        '
        'ctmsb1Help
        '
        Me.ctmsb1Help.Index = 0
        Me.ctmsb1Help.Text = "Show help on this"
        '
        'frmInfoMessages
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(464, 262)
        Me.ContextMenu = Me.ctmInfoMessages
        Me.Controls.Add(Me.lvwInfoMessages)
        Me.Controls.Add(Me.sb1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInfoMessages"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info messages"
        CType(Me.sbpMessageCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
