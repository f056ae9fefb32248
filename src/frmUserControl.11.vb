Imports System
Imports System.IO
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Windows.Forms.AxHost
Imports System.ComponentModel

Partial Public Class frmUserControl

   Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()

    '
    'chkMixersLoadPreset
    '
    Me.chkMixersLoadPreset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersLoadPreset.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersLoadPreset.Location = New System.Drawing.Point(16, 40)
    Me.chkMixersLoadPreset.Name = "chkMixersLoadPreset"
    Me.chkMixersLoadPreset.Size = New System.Drawing.Size(128, 24)
    Me.chkMixersLoadPreset.TabIndex = 21
    Me.chkMixersLoadPreset.Text = "load a user preset"
    '
    'chkMixersSavePreset
    '
    Me.chkMixersSavePreset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersSavePreset.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersSavePreset.Location = New System.Drawing.Point(16, 64)
    Me.chkMixersSavePreset.Name = "chkMixersSavePreset"
    Me.chkMixersSavePreset.Size = New System.Drawing.Size(120, 24)
    Me.chkMixersSavePreset.TabIndex = 22
    Me.chkMixersSavePreset.Text = "save presets"
    '
    'chkMixersRename
    '
    Me.chkMixersRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersRename.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersRename.Location = New System.Drawing.Point(16, 88)
    Me.chkMixersRename.Name = "chkMixersRename"
    Me.chkMixersRename.Size = New System.Drawing.Size(120, 24)
    Me.chkMixersRename.TabIndex = 23
    Me.chkMixersRename.Text = "rename presets"
    '
    'TabPage30
    '
    Me.TabPage30.Controls.Add(Me.GroupBox25)
    Me.TabPage30.ImageIndex = 10
    Me.TabPage30.Location = New System.Drawing.Point(4, 26)
    Me.TabPage30.Name = "TabPage30"
    Me.TabPage30.Size = New System.Drawing.Size(648, 370)
    Me.TabPage30.TabIndex = 2
    Me.TabPage30.Text = "Mix"
    '
    'GroupBox25
    '
    Me.GroupBox25.Controls.Add(Me.chkMixersPrefade)
    Me.GroupBox25.Controls.Add(Me.chkMixersMix)
    Me.GroupBox25.Controls.Add(Me.chkMixersPreview)
    Me.GroupBox25.Controls.Add(Me.chkMixersAutoMix)
    Me.GroupBox25.Controls.Add(Me.chkMixersManual)
    Me.GroupBox25.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox25.Name = "GroupBox25"
    Me.GroupBox25.Size = New System.Drawing.Size(632, 352)
    Me.GroupBox25.TabIndex = 38
    Me.GroupBox25.TabStop = False
    Me.GroupBox25.Text = "Mix"
    '
    'chkMixersPrefade
    '
    Me.chkMixersPrefade.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersPrefade.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersPrefade.Location = New System.Drawing.Point(16, 112)
    Me.chkMixersPrefade.Name = "chkMixersPrefade"
    Me.chkMixersPrefade.Size = New System.Drawing.Size(120, 24)
    Me.chkMixersPrefade.TabIndex = 38
    Me.chkMixersPrefade.Text = "prefade"
    '
    'chkMixersMix
    '
    Me.chkMixersMix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersMix.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersMix.Location = New System.Drawing.Point(16, 16)
    Me.chkMixersMix.Name = "chkMixersMix"
    Me.chkMixersMix.Size = New System.Drawing.Size(72, 24)
    Me.chkMixersMix.TabIndex = 25
    Me.chkMixersMix.Text = "mix"
    '
    'chkMixersPreview
    '
    Me.chkMixersPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersPreview.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersPreview.Location = New System.Drawing.Point(16, 40)
    Me.chkMixersPreview.Name = "chkMixersPreview"
    Me.chkMixersPreview.Size = New System.Drawing.Size(120, 24)
    Me.chkMixersPreview.TabIndex = 24
    Me.chkMixersPreview.Text = "preview the mix"
    '
    'chkMixersAutoMix
    '
    Me.chkMixersAutoMix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersAutoMix.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersAutoMix.Location = New System.Drawing.Point(16, 64)
    Me.chkMixersAutoMix.Name = "chkMixersAutoMix"
    Me.chkMixersAutoMix.Size = New System.Drawing.Size(160, 24)
    Me.chkMixersAutoMix.TabIndex = 37
    Me.chkMixersAutoMix.Text = "enable/disable Auto Mix"
    '
    'chkMixersManual
    '
    Me.chkMixersManual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersManual.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersManual.Location = New System.Drawing.Point(16, 88)
    Me.chkMixersManual.Name = "chkMixersManual"
    Me.chkMixersManual.Size = New System.Drawing.Size(216, 24)
    Me.chkMixersManual.TabIndex = 19
    Me.chkMixersManual.Text = "manually change the mixer values"
    '
    'TabPage31
    '
    Me.TabPage31.Controls.Add(Me.GroupBox24)
    Me.TabPage31.ImageIndex = 16
    Me.TabPage31.Location = New System.Drawing.Point(4, 26)
    Me.TabPage31.Name = "TabPage31"
    Me.TabPage31.Size = New System.Drawing.Size(648, 370)
    Me.TabPage31.TabIndex = 3
    Me.TabPage31.Text = "Display"
    '
    'GroupBox24
    '
    Me.GroupBox24.Controls.Add(Me.chkMixersLegend)
    Me.GroupBox24.Controls.Add(Me.chkMixersSettings)
    Me.GroupBox24.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox24.Name = "GroupBox24"
    Me.GroupBox24.Size = New System.Drawing.Size(632, 352)
    Me.GroupBox24.TabIndex = 35
    Me.GroupBox24.TabStop = False
    Me.GroupBox24.Text = "Display"
    '
    'chkMixersLegend
    '
    Me.chkMixersLegend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersLegend.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersLegend.Location = New System.Drawing.Point(16, 16)
    Me.chkMixersLegend.Name = "chkMixersLegend"
    Me.chkMixersLegend.Size = New System.Drawing.Size(144, 24)
    Me.chkMixersLegend.TabIndex = 38
    Me.chkMixersLegend.Text = "show/hide legend"
    '
    'chkMixersSettings
    '
    Me.chkMixersSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersSettings.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersSettings.Location = New System.Drawing.Point(16, 40)
    Me.chkMixersSettings.Name = "chkMixersSettings"
    Me.chkMixersSettings.Size = New System.Drawing.Size(144, 24)
    Me.chkMixersSettings.TabIndex = 36
    Me.chkMixersSettings.Text = "view the Settings tab"
    '
    'TabPage32
    '
    Me.TabPage32.Controls.Add(Me.GroupBox36)
    Me.TabPage32.ImageIndex = 17
    Me.TabPage32.Location = New System.Drawing.Point(4, 26)
    Me.TabPage32.Name = "TabPage32"
    Me.TabPage32.Size = New System.Drawing.Size(648, 370)
    Me.TabPage32.TabIndex = 4
    Me.TabPage32.Text = "Tool bar"
    '
    'GroupBox36
    '
    Me.GroupBox36.Controls.Add(Me.chkMixersTBWrap)
    Me.GroupBox36.Controls.Add(Me.chkMixersTBHide)
    Me.GroupBox36.Controls.Add(Me.chkMixersTBText)
    Me.GroupBox36.Controls.Add(Me.chkMixersTBButtons)
    Me.GroupBox36.Controls.Add(Me.chkMixersTBKeys)
    Me.GroupBox36.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox36.Name = "GroupBox36"
    Me.GroupBox36.Size = New System.Drawing.Size(632, 352)
    Me.GroupBox36.TabIndex = 0
    Me.GroupBox36.TabStop = False
    Me.GroupBox36.Text = "Tool bar"
    '
    'chkMixersTBWrap
    '
    Me.chkMixersTBWrap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersTBWrap.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersTBWrap.Location = New System.Drawing.Point(16, 112)
    Me.chkMixersTBWrap.Name = "chkMixersTBWrap"
    Me.chkMixersTBWrap.Size = New System.Drawing.Size(248, 24)
    Me.chkMixersTBWrap.TabIndex = 61
    Me.chkMixersTBWrap.Text = "change tool bar wrappable status"
    '
    'chkMixersTBHide
    '
    Me.chkMixersTBHide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersTBHide.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersTBHide.Location = New System.Drawing.Point(16, 16)
    Me.chkMixersTBHide.Name = "chkMixersTBHide"
    Me.chkMixersTBHide.Size = New System.Drawing.Size(248, 24)
    Me.chkMixersTBHide.TabIndex = 60
    Me.chkMixersTBHide.Text = "show/hide tool bar"
    '
    'chkMixersTBText
    '
    Me.chkMixersTBText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersTBText.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersTBText.Location = New System.Drawing.Point(16, 88)
    Me.chkMixersTBText.Name = "chkMixersTBText"
    Me.chkMixersTBText.Size = New System.Drawing.Size(248, 24)
    Me.chkMixersTBText.TabIndex = 59
    Me.chkMixersTBText.Text = "change tool bar button text modes"
    '
    'chkMixersTBButtons
    '
    Me.chkMixersTBButtons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersTBButtons.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersTBButtons.Location = New System.Drawing.Point(16, 64)
    Me.chkMixersTBButtons.Name = "chkMixersTBButtons"
    Me.chkMixersTBButtons.Size = New System.Drawing.Size(248, 24)
    Me.chkMixersTBButtons.TabIndex = 58
    Me.chkMixersTBButtons.Text = "show/hide tool bar buttons"
    '
    'chkMixersTBKeys
    '
    Me.chkMixersTBKeys.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkMixersTBKeys.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkMixersTBKeys.Location = New System.Drawing.Point(16, 40)
    Me.chkMixersTBKeys.Name = "chkMixersTBKeys"
    Me.chkMixersTBKeys.Size = New System.Drawing.Size(248, 24)
    Me.chkMixersTBKeys.TabIndex = 57
    Me.chkMixersTBKeys.Text = "change tool bar keyboard assignments"
    '
    'Label11
    '
    Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label11.Location = New System.Drawing.Point(8, 8)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(152, 16)
    Me.Label11.TabIndex = 33
    Me.Label11.Text = "Allow this user to :-"
    '
    'tabPageFilters
    '
    Me.tabPageFilters.Controls.Add(Me.TabControl9)
    Me.tabPageFilters.Controls.Add(Me.Label12)
    Me.tabPageFilters.ImageIndex = 11
    Me.tabPageFilters.Location = New System.Drawing.Point(4, 51)
    Me.tabPageFilters.Name = "tabPageFilters"
    Me.tabPageFilters.Size = New System.Drawing.Size(672, 425)
    Me.tabPageFilters.TabIndex = 7
    Me.tabPageFilters.Text = "Filters"
    '
    'TabControl9
    '
    Me.TabControl9.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
    Me.TabControl9.Controls.Add(Me.TabPage33)
    Me.TabControl9.Controls.Add(Me.TabPage34)
    Me.TabControl9.Controls.Add(Me.TabPage35)
    Me.TabControl9.HotTrack = True
    Me.TabControl9.ImageList = Me.ImageList1
    Me.TabControl9.Location = New System.Drawing.Point(8, 24)
    Me.TabControl9.Name = "TabControl9"
    Me.TabControl9.SelectedIndex = 0
    Me.TabControl9.Size = New System.Drawing.Size(656, 400)
    Me.TabControl9.TabIndex = 58
    '
    'TabPage33
    '
    Me.TabPage33.Controls.Add(Me.GroupBox13)
    Me.TabPage33.ImageIndex = 20
    Me.TabPage33.Location = New System.Drawing.Point(4, 26)
    Me.TabPage33.Name = "TabPage33"
    Me.TabPage33.Size = New System.Drawing.Size(648, 370)
    Me.TabPage33.TabIndex = 0
    Me.TabPage33.Text = "Windows & fonts"
    '
    'GroupBox13
    '
    Me.GroupBox13.Controls.Add(Me.chkFiltersStyle)
    Me.GroupBox13.Controls.Add(Me.chkFiltersNew)
    Me.GroupBox13.Controls.Add(Me.chkFiltersClose)
    Me.GroupBox13.Controls.Add(Me.chkFiltersResize)
    Me.GroupBox13.Controls.Add(Me.chkFiltersCopy)
    Me.GroupBox13.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox13.Name = "GroupBox13"
    Me.GroupBox13.Size = New System.Drawing.Size(632, 352)
    Me.GroupBox13.TabIndex = 35
    Me.GroupBox13.TabStop = False
    Me.GroupBox13.Text = "Windows and fonts"
    '
    'chkFiltersStyle
    '
    Me.chkFiltersStyle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersStyle.Location = New System.Drawing.Point(16, 16)
    Me.chkFiltersStyle.Name = "chkFiltersStyle"
    Me.chkFiltersStyle.Size = New System.Drawing.Size(200, 24)
    Me.chkFiltersStyle.TabIndex = 19
    Me.chkFiltersStyle.Text = "change the size and style of text"
    '
    'chkFiltersNew
    '
    Me.chkFiltersNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersNew.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersNew.Location = New System.Drawing.Point(16, 40)
    Me.chkFiltersNew.Name = "chkFiltersNew"
    Me.chkFiltersNew.Size = New System.Drawing.Size(128, 24)
    Me.chkFiltersNew.TabIndex = 20
    Me.chkFiltersNew.Text = "open new Filters"
    '
    'chkFiltersClose
    '
    Me.chkFiltersClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersClose.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersClose.Location = New System.Drawing.Point(16, 64)
    Me.chkFiltersClose.Name = "chkFiltersClose"
    Me.chkFiltersClose.Size = New System.Drawing.Size(144, 24)
    Me.chkFiltersClose.TabIndex = 21
    Me.chkFiltersClose.Text = "close existing Filters"
    '
    'chkFiltersResize
    '
    Me.chkFiltersResize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersResize.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersResize.Location = New System.Drawing.Point(16, 88)
    Me.chkFiltersResize.Name = "chkFiltersResize"
    Me.chkFiltersResize.Size = New System.Drawing.Size(336, 24)
    Me.chkFiltersResize.TabIndex = 22
    Me.chkFiltersResize.Text = "resize the Filter windows (including maximise and minimise)"
    '
    'chkFiltersCopy
    '
    Me.chkFiltersCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersCopy.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersCopy.Location = New System.Drawing.Point(16, 112)
    Me.chkFiltersCopy.Name = "chkFiltersCopy"
    Me.chkFiltersCopy.Size = New System.Drawing.Size(160, 24)
    Me.chkFiltersCopy.TabIndex = 49
    Me.chkFiltersCopy.Text = "create a copy of a Filter"
    '
    'TabPage34
    '
    Me.TabPage34.Controls.Add(Me.GroupBox37)
    Me.TabPage34.ImageIndex = 16
    Me.TabPage34.Location = New System.Drawing.Point(4, 26)
    Me.TabPage34.Name = "TabPage34"
    Me.TabPage34.Size = New System.Drawing.Size(648, 370)
    Me.TabPage34.TabIndex = 1
    Me.TabPage34.Text = "Display"
    '
    'GroupBox37
    '
    Me.GroupBox37.Controls.Add(Me.chkFiltersText)
    Me.GroupBox37.Controls.Add(Me.chkFiltersCriteria)
    Me.GroupBox37.Controls.Add(Me.chkFiltersField)
    Me.GroupBox37.Controls.Add(Me.chkFiltersUse)
    Me.GroupBox37.Controls.Add(Me.chkFiltersColumn)
    Me.GroupBox37.Controls.Add(Me.chkFiltersRow)
    Me.GroupBox37.Controls.Add(Me.chkFiltersSave)
    Me.GroupBox37.Controls.Add(Me.chkFiltersLoad)
    Me.GroupBox37.Controls.Add(Me.chkFiltersSettings)
    Me.GroupBox37.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox37.Name = "GroupBox37"
    Me.GroupBox37.Size = New System.Drawing.Size(632, 352)
    Me.GroupBox37.TabIndex = 0
    Me.GroupBox37.TabStop = False
    Me.GroupBox37.Text = "Display"
    '
    'chkFiltersText
    '
    Me.chkFiltersText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersText.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFiltersText.Location = New System.Drawing.Point(16, 208)
    Me.chkFiltersText.Name = "chkFiltersText"
    Me.chkFiltersText.Size = New System.Drawing.Size(208, 24)
    Me.chkFiltersText.TabIndex = 8
    Me.chkFiltersText.Text = "change text values"
    '
    'chkFiltersCriteria
    '
    Me.chkFiltersCriteria.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersCriteria.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFiltersCriteria.Location = New System.Drawing.Point(16, 184)
    Me.chkFiltersCriteria.Name = "chkFiltersCriteria"
    Me.chkFiltersCriteria.Size = New System.Drawing.Size(208, 24)
    Me.chkFiltersCriteria.TabIndex = 7
    Me.chkFiltersCriteria.Text = "change criteria combos"
    '
    'chkFiltersField
    '
    Me.chkFiltersField.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersField.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFiltersField.Location = New System.Drawing.Point(16, 160)
    Me.chkFiltersField.Name = "chkFiltersField"
    Me.chkFiltersField.Size = New System.Drawing.Size(208, 24)
    Me.chkFiltersField.TabIndex = 6
    Me.chkFiltersField.Text = "change field combos"
    '
    'chkFiltersUse
    '
    Me.chkFiltersUse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersUse.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFiltersUse.Location = New System.Drawing.Point(16, 136)
    Me.chkFiltersUse.Name = "chkFiltersUse"
    Me.chkFiltersUse.Size = New System.Drawing.Size(208, 24)
    Me.chkFiltersUse.TabIndex = 5
    Me.chkFiltersUse.Text = "change use checks"
    '
    'chkFiltersColumn
    '
    Me.chkFiltersColumn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersColumn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFiltersColumn.Location = New System.Drawing.Point(16, 112)
    Me.chkFiltersColumn.Name = "chkFiltersColumn"
    Me.chkFiltersColumn.Size = New System.Drawing.Size(208, 24)
    Me.chkFiltersColumn.TabIndex = 4
    Me.chkFiltersColumn.Text = "change Filter column count"
    '
    'chkFiltersRow
    '
    Me.chkFiltersRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFiltersRow.Location = New System.Drawing.Point(16, 88)
    Me.chkFiltersRow.Name = "chkFiltersRow"
    Me.chkFiltersRow.Size = New System.Drawing.Size(208, 24)
    Me.chkFiltersRow.TabIndex = 3
    Me.chkFiltersRow.Text = "change Filter row count"
    '
    'chkFiltersSave
    '
    Me.chkFiltersSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFiltersSave.Location = New System.Drawing.Point(16, 64)
    Me.chkFiltersSave.Name = "chkFiltersSave"
    Me.chkFiltersSave.Size = New System.Drawing.Size(208, 24)
    Me.chkFiltersSave.TabIndex = 2
    Me.chkFiltersSave.Text = "save Filter"
    '
    'chkFiltersLoad
    '
    Me.chkFiltersLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersLoad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFiltersLoad.Location = New System.Drawing.Point(16, 40)
    Me.chkFiltersLoad.Name = "chkFiltersLoad"
    Me.chkFiltersLoad.Size = New System.Drawing.Size(208, 24)
    Me.chkFiltersLoad.TabIndex = 1
    Me.chkFiltersLoad.Text = "load Filter"
    '
    'chkFiltersSettings
    '
    Me.chkFiltersSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersSettings.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFiltersSettings.Location = New System.Drawing.Point(16, 16)
    Me.chkFiltersSettings.Name = "chkFiltersSettings"
    Me.chkFiltersSettings.Size = New System.Drawing.Size(208, 24)
    Me.chkFiltersSettings.TabIndex = 0
    Me.chkFiltersSettings.Text = "view Settings tab"
    '
    'TabPage35
    '
    Me.TabPage35.Controls.Add(Me.GroupBox31)
    Me.TabPage35.ImageIndex = 17
    Me.TabPage35.Location = New System.Drawing.Point(4, 26)
    Me.TabPage35.Name = "TabPage35"
    Me.TabPage35.Size = New System.Drawing.Size(648, 370)
    Me.TabPage35.TabIndex = 2
    Me.TabPage35.Text = "Tool bar"
    '
    'GroupBox31
    '
    Me.GroupBox31.Controls.Add(Me.chkFiltersTBWrap)
    Me.GroupBox31.Controls.Add(Me.chkFiltersTBHide)
    Me.GroupBox31.Controls.Add(Me.chkFiltersTBText)
    Me.GroupBox31.Controls.Add(Me.chkFiltersTBButtons)
    Me.GroupBox31.Controls.Add(Me.chkFiltersTBKeys)
    Me.GroupBox31.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox31.Name = "GroupBox31"
    Me.GroupBox31.Size = New System.Drawing.Size(632, 352)
    Me.GroupBox31.TabIndex = 57
    Me.GroupBox31.TabStop = False
    Me.GroupBox31.Text = "Tool bar"
    '
    'chkFiltersTBWrap
    '
    Me.chkFiltersTBWrap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersTBWrap.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersTBWrap.Location = New System.Drawing.Point(16, 112)
    Me.chkFiltersTBWrap.Name = "chkFiltersTBWrap"
    Me.chkFiltersTBWrap.Size = New System.Drawing.Size(248, 24)
    Me.chkFiltersTBWrap.TabIndex = 56
    Me.chkFiltersTBWrap.Text = "change tool bar wrappable status"
    '
    'chkFiltersTBHide
    '
    Me.chkFiltersTBHide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersTBHide.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersTBHide.Location = New System.Drawing.Point(16, 16)
    Me.chkFiltersTBHide.Name = "chkFiltersTBHide"
    Me.chkFiltersTBHide.Size = New System.Drawing.Size(248, 24)
    Me.chkFiltersTBHide.TabIndex = 55
    Me.chkFiltersTBHide.Text = "show/hide tool bar"
    '
    'chkFiltersTBText
    '
    Me.chkFiltersTBText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersTBText.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersTBText.Location = New System.Drawing.Point(16, 88)
    Me.chkFiltersTBText.Name = "chkFiltersTBText"
    Me.chkFiltersTBText.Size = New System.Drawing.Size(248, 24)
    Me.chkFiltersTBText.TabIndex = 54
    Me.chkFiltersTBText.Text = "change tool bar button text modes"
    '
    'chkFiltersTBButtons
    '
    Me.chkFiltersTBButtons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersTBButtons.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersTBButtons.Location = New System.Drawing.Point(16, 64)
    Me.chkFiltersTBButtons.Name = "chkFiltersTBButtons"
    Me.chkFiltersTBButtons.Size = New System.Drawing.Size(248, 24)
    Me.chkFiltersTBButtons.TabIndex = 53
    Me.chkFiltersTBButtons.Text = "show/hide tool bar buttons"
    '
    'chkFiltersTBKeys
    '
    Me.chkFiltersTBKeys.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkFiltersTBKeys.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkFiltersTBKeys.Location = New System.Drawing.Point(16, 40)
    Me.chkFiltersTBKeys.Name = "chkFiltersTBKeys"
    Me.chkFiltersTBKeys.Size = New System.Drawing.Size(248, 24)
    Me.chkFiltersTBKeys.TabIndex = 52
    Me.chkFiltersTBKeys.Text = "change tool bar keyboard assignments"
    '
    'Label12
    '
    Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label12.Location = New System.Drawing.Point(8, 8)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(152, 16)
    Me.Label12.TabIndex = 34
    Me.Label12.Text = "Allow this user to :-"
    '
    'tabPageHistoryReporter
    '
    Me.tabPageHistoryReporter.Controls.Add(Me.TabControl10)
    Me.tabPageHistoryReporter.Controls.Add(Me.Label16)
    Me.tabPageHistoryReporter.ImageIndex = 15
    Me.tabPageHistoryReporter.Location = New System.Drawing.Point(4, 51)
    Me.tabPageHistoryReporter.Name = "tabPageHistoryReporter"
    Me.tabPageHistoryReporter.Size = New System.Drawing.Size(672, 425)
    Me.tabPageHistoryReporter.TabIndex = 9
    Me.tabPageHistoryReporter.Text = "History Reporter"
    '
    'TabControl10
    '
    Me.TabControl10.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
    Me.TabControl10.Controls.Add(Me.TabPage36)
    Me.TabControl10.Controls.Add(Me.TabPage37)
    Me.TabControl10.Controls.Add(Me.TabPage38)
    Me.TabControl10.HotTrack = True
    Me.TabControl10.ImageList = Me.ImageList1
    Me.TabControl10.Location = New System.Drawing.Point(8, 24)
    Me.TabControl10.Name = "TabControl10"
    Me.TabControl10.SelectedIndex = 0
    Me.TabControl10.Size = New System.Drawing.Size(656, 400)
    Me.TabControl10.TabIndex = 48
    '
    'TabPage36
    '
    Me.TabPage36.Controls.Add(Me.GroupBox38)
    Me.TabPage36.ImageIndex = 20
    Me.TabPage36.Location = New System.Drawing.Point(4, 26)
    Me.TabPage36.Name = "TabPage36"
    Me.TabPage36.Size = New System.Drawing.Size(648, 370)
    Me.TabPage36.TabIndex = 0
    Me.TabPage36.Text = "Windows & display"
    '
    'GroupBox38
    '
    Me.GroupBox38.Controls.Add(Me.chkHistorySelect)
    Me.GroupBox38.Controls.Add(Me.chkHistoryFile)
    Me.GroupBox38.Controls.Add(Me.chkHistoryOpen)
    Me.GroupBox38.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox38.Name = "GroupBox38"
    Me.GroupBox38.Size = New System.Drawing.Size(632, 352)
    Me.GroupBox38.TabIndex = 47
    Me.GroupBox38.TabStop = False
    Me.GroupBox38.Text = "Windows"
    '
    'chkHistorySelect
    '
    Me.chkHistorySelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistorySelect.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistorySelect.Location = New System.Drawing.Point(16, 40)
    Me.chkHistorySelect.Name = "chkHistorySelect"
    Me.chkHistorySelect.Size = New System.Drawing.Size(288, 24)
    Me.chkHistorySelect.TabIndex = 59
    Me.chkHistorySelect.Text = "select all/none/invert/find"
    '
    'chkHistoryFile
    '
    Me.chkHistoryFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryFile.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryFile.Location = New System.Drawing.Point(16, 64)
    Me.chkHistoryFile.Name = "chkHistoryFile"
    Me.chkHistoryFile.Size = New System.Drawing.Size(288, 24)
    Me.chkHistoryFile.TabIndex = 57
    Me.chkHistoryFile.Text = "change file or folder structure view of report"
    '
    'chkHistoryOpen
    '
    Me.chkHistoryOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryOpen.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryOpen.Location = New System.Drawing.Point(16, 16)
    Me.chkHistoryOpen.Name = "chkHistoryOpen"
    Me.chkHistoryOpen.Size = New System.Drawing.Size(256, 24)
    Me.chkHistoryOpen.TabIndex = 46
    Me.chkHistoryOpen.Text = "open the History Reporter"
    '
    'TabPage37
    '
    Me.TabPage37.Controls.Add(Me.GroupBox39)
    Me.TabPage37.ImageIndex = 9
    Me.TabPage37.Location = New System.Drawing.Point(4, 26)
    Me.TabPage37.Name = "TabPage37"
    Me.TabPage37.Size = New System.Drawing.Size(648, 370)
    Me.TabPage37.TabIndex = 1
    Me.TabPage37.Text = "Criteria"
    '
    'GroupBox39
    '
    Me.GroupBox39.Controls.Add(Me.chkHistoryTime)
    Me.GroupBox39.Controls.Add(Me.chkHistoryOutput)
    Me.GroupBox39.Controls.Add(Me.chkHistoryUser)
    Me.GroupBox39.Controls.Add(Me.chkHistoryMedia)
    Me.GroupBox39.Controls.Add(Me.chkHistoryAir)
    Me.GroupBox39.Controls.Add(Me.chkHistoryDate)
    Me.GroupBox39.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox39.Name = "GroupBox39"
    Me.GroupBox39.Size = New System.Drawing.Size(632, 352)
    Me.GroupBox39.TabIndex = 0
    Me.GroupBox39.TabStop = False
    Me.GroupBox39.Text = "Criteria"
    '
    'chkHistoryTime
    '
    Me.chkHistoryTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryTime.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryTime.Location = New System.Drawing.Point(16, 40)
    Me.chkHistoryTime.Name = "chkHistoryTime"
    Me.chkHistoryTime.Size = New System.Drawing.Size(288, 24)
    Me.chkHistoryTime.TabIndex = 52
    Me.chkHistoryTime.Text = "change time range"
    '
    'chkHistoryOutput
    '
    Me.chkHistoryOutput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryOutput.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryOutput.Location = New System.Drawing.Point(16, 64)
    Me.chkHistoryOutput.Name = "chkHistoryOutput"
    Me.chkHistoryOutput.Size = New System.Drawing.Size(288, 24)
    Me.chkHistoryOutput.TabIndex = 53
    Me.chkHistoryOutput.Text = "change output type"
    '
    'chkHistoryUser
    '
    Me.chkHistoryUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryUser.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryUser.Location = New System.Drawing.Point(16, 112)
    Me.chkHistoryUser.Name = "chkHistoryUser"
    Me.chkHistoryUser.Size = New System.Drawing.Size(288, 24)
    Me.chkHistoryUser.TabIndex = 55
    Me.chkHistoryUser.Text = "change user"
    '
    'chkHistoryMedia
    '
    Me.chkHistoryMedia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryMedia.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryMedia.Location = New System.Drawing.Point(16, 88)
    Me.chkHistoryMedia.Name = "chkHistoryMedia"
    Me.chkHistoryMedia.Size = New System.Drawing.Size(288, 24)
    Me.chkHistoryMedia.TabIndex = 54
    Me.chkHistoryMedia.Text = "change media type"
    '
    'chkHistoryAir
    '
    Me.chkHistoryAir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryAir.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryAir.Location = New System.Drawing.Point(16, 136)
    Me.chkHistoryAir.Name = "chkHistoryAir"
    Me.chkHistoryAir.Size = New System.Drawing.Size(288, 24)
    Me.chkHistoryAir.TabIndex = 56
    Me.chkHistoryAir.Text = "change air type"
    '
    'chkHistoryDate
    '
    Me.chkHistoryDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryDate.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryDate.Location = New System.Drawing.Point(16, 16)
    Me.chkHistoryDate.Name = "chkHistoryDate"
    Me.chkHistoryDate.Size = New System.Drawing.Size(288, 24)
    Me.chkHistoryDate.TabIndex = 51
    Me.chkHistoryDate.Text = "change date range"
    '
    'TabPage38
    '
    Me.TabPage38.Controls.Add(Me.GroupBox40)
    Me.TabPage38.ImageIndex = 21
    Me.TabPage38.Location = New System.Drawing.Point(4, 26)
    Me.TabPage38.Name = "TabPage38"
    Me.TabPage38.Size = New System.Drawing.Size(648, 370)
    Me.TabPage38.TabIndex = 2
    Me.TabPage38.Text = "Control"
    '
    'GroupBox40
    '
    Me.GroupBox40.Controls.Add(Me.chkHistoryUpdate)
    Me.GroupBox40.Controls.Add(Me.chkHistoryResults)
    Me.GroupBox40.Controls.Add(Me.chkHistoryDuplicates)
    Me.GroupBox40.Controls.Add(Me.chkHistoryCopy)
    Me.GroupBox40.Controls.Add(Me.chkHistoryPopulate)
    Me.GroupBox40.Location = New System.Drawing.Point(8, 8)
    Me.GroupBox40.Name = "GroupBox40"
    Me.GroupBox40.Size = New System.Drawing.Size(632, 352)
    Me.GroupBox40.TabIndex = 0
    Me.GroupBox40.TabStop = False
    Me.GroupBox40.Text = "Control"
    '
    'chkHistoryUpdate
    '
    Me.chkHistoryUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryUpdate.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryUpdate.Location = New System.Drawing.Point(16, 40)
    Me.chkHistoryUpdate.Name = "chkHistoryUpdate"
    Me.chkHistoryUpdate.Size = New System.Drawing.Size(256, 24)
    Me.chkHistoryUpdate.TabIndex = 48
    Me.chkHistoryUpdate.Text = "enable/disable auto update"
    '
    'chkHistoryResults
    '
    Me.chkHistoryResults.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryResults.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryResults.Location = New System.Drawing.Point(16, 16)
    Me.chkHistoryResults.Name = "chkHistoryResults"
    Me.chkHistoryResults.Size = New System.Drawing.Size(256, 24)
    Me.chkHistoryResults.TabIndex = 47
    Me.chkHistoryResults.Text = "update results"
    '
    'chkHistoryDuplicates
    '
    Me.chkHistoryDuplicates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryDuplicates.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryDuplicates.Location = New System.Drawing.Point(16, 88)
    Me.chkHistoryDuplicates.Name = "chkHistoryDuplicates"
    Me.chkHistoryDuplicates.Size = New System.Drawing.Size(288, 24)
    Me.chkHistoryDuplicates.TabIndex = 50
    Me.chkHistoryDuplicates.Text = "enable/disable 'Don't allow duplicate files in report'"
    '
    'chkHistoryCopy
    '
    Me.chkHistoryCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryCopy.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryCopy.Location = New System.Drawing.Point(16, 112)
    Me.chkHistoryCopy.Name = "chkHistoryCopy"
    Me.chkHistoryCopy.Size = New System.Drawing.Size(288, 24)
    Me.chkHistoryCopy.TabIndex = 58
    Me.chkHistoryCopy.Text = "copy items from report to another window"
    '
    'chkHistoryPopulate
    '
    Me.chkHistoryPopulate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.chkHistoryPopulate.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkHistoryPopulate.Location = New System.Drawing.Point(16, 64)
    Me.chkHistoryPopulate.Name = "chkHistoryPopulate"
    Me.chkHistoryPopulate.Size = New System.Drawing.Size(256, 24)
    Me.chkHistoryPopulate.TabIndex = 49
    Me.chkHistoryPopulate.Text = "enable/disable 'Populate database columns'"
    '
    'Label16
    '
    Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label16.Location = New System.Drawing.Point(8, 8)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(152, 16)
    Me.Label16.TabIndex = 47
    Me.Label16.Text = "Allow this user to :-"
    '
    'tabPageMediaInfo
    '
    Me.tabPageMediaInfo.Controls.Add(Me.TabControl2)
    Me.tabPageMediaInfo.Controls.Add(Me.Label15)
    Me.tabPageMediaInfo.ImageIndex = 5

  End Sub

#End Region
End Class
