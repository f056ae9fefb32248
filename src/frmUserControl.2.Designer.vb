Partial Public Class frmUserControl
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUserControl))
        '
        'tabPageMediaInfo
        '
        Me.tabPageMediaInfo.Location = New System.Drawing.Point(4, 51)
        Me.tabPageMediaInfo.Name = "tabPageMediaInfo"
        Me.tabPageMediaInfo.Size = New System.Drawing.Size(672, 425)
        Me.tabPageMediaInfo.TabIndex = 8
        Me.tabPageMediaInfo.Text = "Media info"
        '
        'TabControl2
        '
        Me.TabControl2.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl2.Controls.Add(Me.TabPage39)
        Me.TabControl2.Controls.Add(Me.TabPage40)
        Me.TabControl2.HotTrack = True
        Me.TabControl2.ImageList = Me.ImageList1
        Me.TabControl2.Location = New System.Drawing.Point(8, 24)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(656, 400)
        Me.TabControl2.TabIndex = 54
        '
        'TabPage39
        '
        Me.TabPage39.Controls.Add(Me.GroupBox41)
        Me.TabPage39.ImageIndex = 20
        Me.TabPage39.Location = New System.Drawing.Point(4, 26)
        Me.TabPage39.Name = "TabPage39"
        Me.TabPage39.Size = New System.Drawing.Size(648, 370)
        Me.TabPage39.TabIndex = 0
        Me.TabPage39.Text = "Windows & fonts"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.chkMediaOpen)
        Me.GroupBox41.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox41.TabIndex = 0
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Windows and fonts"
        '
        'chkMediaOpen
        '
        Me.chkMediaOpen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMediaOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMediaOpen.Location = New System.Drawing.Point(16, 16)
        Me.chkMediaOpen.Name = "chkMediaOpen"
        Me.chkMediaOpen.Size = New System.Drawing.Size(256, 24)
        Me.chkMediaOpen.TabIndex = 47
        Me.chkMediaOpen.Text = "open the Media Information Window"
        '
        'TabPage40
        '
        Me.TabPage40.Controls.Add(Me.GroupBox42)
        Me.TabPage40.ImageIndex = 21
        Me.TabPage40.Location = New System.Drawing.Point(4, 26)
        Me.TabPage40.Name = "TabPage40"
        Me.TabPage40.Size = New System.Drawing.Size(648, 370)
        Me.TabPage40.TabIndex = 1
        Me.TabPage40.Text = "Control"
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.chkMediaPreviousNext)
        Me.GroupBox42.Controls.Add(Me.chkMediaSave)
        Me.GroupBox42.Controls.Add(Me.chkMediaClear)
        Me.GroupBox42.Controls.Add(Me.chkMediaAdd)
        Me.GroupBox42.Controls.Add(Me.chkMediaEditAdditional)
        Me.GroupBox42.Controls.Add(Me.chkMediaEditApplication)
        Me.GroupBox42.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(632, 352)
        Me.GroupBox42.TabIndex = 0
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Control"
        '
        'chkMediaPreviousNext
        '
        Me.chkMediaPreviousNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMediaPreviousNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMediaPreviousNext.Location = New System.Drawing.Point(16, 16)
        Me.chkMediaPreviousNext.Name = "chkMediaPreviousNext"
        Me.chkMediaPreviousNext.Size = New System.Drawing.Size(256, 24)
        Me.chkMediaPreviousNext.TabIndex = 48
        Me.chkMediaPreviousNext.Text = "use previous/next buttons"
        '
        'chkMediaSave
        '
        Me.chkMediaSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMediaSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMediaSave.Location = New System.Drawing.Point(16, 40)
        Me.chkMediaSave.Name = "chkMediaSave"
        Me.chkMediaSave.Size = New System.Drawing.Size(256, 24)
        Me.chkMediaSave.TabIndex = 49
        Me.chkMediaSave.Text = "save"
        '
        'chkMediaClear
        '
        Me.chkMediaClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMediaClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMediaClear.Location = New System.Drawing.Point(16, 64)
        Me.chkMediaClear.Name = "chkMediaClear"
        Me.chkMediaClear.Size = New System.Drawing.Size(256, 24)
        Me.chkMediaClear.TabIndex = 50
        Me.chkMediaClear.Text = "clear all files"
        '
        'chkMediaAdd
        '
        Me.chkMediaAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMediaAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMediaAdd.Location = New System.Drawing.Point(16, 88)
        Me.chkMediaAdd.Name = "chkMediaAdd"
        Me.chkMediaAdd.Size = New System.Drawing.Size(256, 24)
        Me.chkMediaAdd.TabIndex = 51
        Me.chkMediaAdd.Text = "add file manually"
        '
        'chkMediaEditAdditional
        '
        Me.chkMediaEditAdditional.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMediaEditAdditional.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMediaEditAdditional.Location = New System.Drawing.Point(16, 112)
        Me.chkMediaEditAdditional.Name = "chkMediaEditAdditional"
        Me.chkMediaEditAdditional.Size = New System.Drawing.Size(256, 24)
        Me.chkMediaEditAdditional.TabIndex = 52
        Me.chkMediaEditAdditional.Text = "enable/disable 'edit additional information'"
        '
        'chkMediaEditApplication
        '
        Me.chkMediaEditApplication.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkMediaEditApplication.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMediaEditApplication.Location = New System.Drawing.Point(16, 136)
        Me.chkMediaEditApplication.Name = "chkMediaEditApplication"
        Me.chkMediaEditApplication.Size = New System.Drawing.Size(312, 24)
        Me.chkMediaEditApplication.TabIndex = 53
        Me.chkMediaEditApplication.Text = "enable/disable 'edit application-generated information'"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 16)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Allow this user to :-"
        '
        'cmbConfig
        '
        Me.cmbConfig.ContextMenu = Me.ctmUserConfig
        Me.cmbConfig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConfig.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfig.Location = New System.Drawing.Point(352, 8)
        Me.cmbConfig.Name = "cmbConfig"
        Me.cmbConfig.Size = New System.Drawing.Size(152, 26)
        Me.cmbConfig.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cmbConfig, "Current configuration of selected user")
        '
        'ctmUserConfig
        '
        Me.ctmUserConfig.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmUserConfigCreate})
        '
        'ctmUserConfigCreate
        '
        Me.ctmUserConfigCreate.Index = 0
        Me.ctmUserConfigCreate.Text = "Create new user configuration from current configuration"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(504, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 24)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "User:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(288, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 24)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Config:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmUserControl
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(714, 560)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbConfig)
        Me.Controls.Add(Me.cmbUser)
        Me.Controls.Add(Me.sb1)
        Me.Controls.Add(Me.tabMain)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmUserControl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Control"
        CType(Me.sbpTotalUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.tabPageManagement.ResumeLayout(False)
        Me.gbEnhanced.ResumeLayout(False)
        Me.gbUser.ResumeLayout(False)
        Me.gbCreate.ResumeLayout(False)
        Me.tabPageAccess.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabPageSettings.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.tabPageSamplePlayers.ResumeLayout(False)
        Me.TabControl5.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.TabPage16.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.GroupBox34.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.tabPageMain.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.tabPagePlayers.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.tabPagePlaylists.ResumeLayout(False)
        Me.TabControl6.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.TabPage18.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.TabPage21.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.tabPageQueries.ResumeLayout(False)
        Me.TabControl7.ResumeLayout(False)
        Me.TabPage23.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.TabPage27.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage24.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.TabPage25.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.TabPage26.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.tabPageMixers.ResumeLayout(False)
        Me.TabControl8.ResumeLayout(False)
        Me.TabPage28.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.TabPage29.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.TabPage30.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.TabPage31.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.TabPage32.ResumeLayout(False)
        Me.GroupBox36.ResumeLayout(False)
        Me.tabPageFilters.ResumeLayout(False)
        Me.TabControl9.ResumeLayout(False)
        Me.TabPage33.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.TabPage34.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.tabPageHistoryReporter.ResumeLayout(False)
        Me.TabControl10.ResumeLayout(False)
        Me.TabPage36.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.TabPage37.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.TabPage38.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.tabPageMediaInfo.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage39.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.TabPage40.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
