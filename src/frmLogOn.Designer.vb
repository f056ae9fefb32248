Partial Public Class frmLogOn
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbUser As System.Windows.Forms.ComboBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmdLogOn As System.Windows.Forms.Button
    Friend WithEvents sbpTotalUsers As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents sb2 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpInfo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents picUser As System.Windows.Forms.PictureBox
    Friend WithEvents picPassword As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLogOn))
        Me.cmbUser = New System.Windows.Forms.ComboBox
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.cmdLogOn = New System.Windows.Forms.Button
        Me.picUser = New System.Windows.Forms.PictureBox
        Me.picPassword = New System.Windows.Forms.PictureBox
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.sbpTotalUsers = New System.Windows.Forms.StatusBarPanel
        Me.sb2 = New System.Windows.Forms.StatusBar
        Me.sbpInfo = New System.Windows.Forms.StatusBarPanel
        Me.txtUser = New System.Windows.Forms.TextBox
        CType(Me.sbpTotalUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbUser
        '
        Me.cmbUser.ContextMenu = Me.ctmHelpOnly
        Me.cmbUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUser.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUser.Items.AddRange(New Object() {"Administrator"})
        Me.cmbUser.Location = New System.Drawing.Point(32, 16)
        Me.cmbUser.Name = "cmbUser"
        Me.cmbUser.Size = New System.Drawing.Size(216, 26)
        Me.cmbUser.TabIndex = 0
        Me.cmbUser.Visible = False
        '
        'ctmHelpOnly
        '
        Me.ctmHelpOnly.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmHelpOnlyHelp})
        '
        'ctmHelpOnlyHelp
        '
        Me.ctmHelpOnlyHelp.Index = 0
        Me.ctmHelpOnlyHelp.Text = "Show help on this"
        '
        'txtPassword
        '
        Me.txtPassword.ContextMenu = Me.ctmHelpOnly
        Me.txtPassword.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(32, 48)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(216, 26)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.Text = ""
        '
        'cmdLogOn
        '
        Me.cmdLogOn.ContextMenu = Me.ctmHelpOnly
        Me.cmdLogOn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogOn.Location = New System.Drawing.Point(88, 80)
        Me.cmdLogOn.Name = "cmdLogOn"
        Me.cmdLogOn.Size = New System.Drawing.Size(96, 24)
        Me.cmdLogOn.TabIndex = 2
        Me.cmdLogOn.Text = "Log On"
        '
        'picUser
        '
        Me.picUser.Image = CType(resources.GetObject("picUser.Image"), System.Drawing.Image)
        Me.picUser.Location = New System.Drawing.Point(8, 20)
        Me.picUser.Name = "picUser"
        Me.picUser.Size = New System.Drawing.Size(16, 16)
        Me.picUser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picUser.TabIndex = 6
        Me.picUser.TabStop = False
        '
        'picPassword
        '
        Me.picPassword.Image = CType(resources.GetObject("picPassword.Image"), System.Drawing.Image)
        Me.picPassword.Location = New System.Drawing.Point(8, 52)
        Me.picPassword.Name = "picPassword"
        Me.picPassword.Size = New System.Drawing.Size(16, 16)
        Me.picPassword.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPassword.TabIndex = 7
        Me.picPassword.TabStop = False
        '
        'sb1
        '
        Me.sb1.ContextMenu = Me.ctmHelpOnly
        Me.sb1.Location = New System.Drawing.Point(0, 130)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpTotalUsers})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(258, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 8
        '
        'sbpTotalUsers
        '
        Me.sbpTotalUsers.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpTotalUsers.Icon = CType(resources.GetObject("sbpTotalUsers.Icon"), System.Drawing.Icon)
        Me.sbpTotalUsers.Width = 258
        '
        'sb2
        '
        Me.sb2.ContextMenu = Me.ctmHelpOnly
        Me.sb2.Location = New System.Drawing.Point(0, 108)
        Me.sb2.Name = "sb2"
        Me.sb2.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpInfo})
        Me.sb2.ShowPanels = True
        Me.sb2.Size = New System.Drawing.Size(258, 22)
        Me.sb2.SizingGrip = False
        Me.sb2.TabIndex = 9
        '
        'sbpInfo
        '
        Me.sbpInfo.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpInfo.Icon = CType(resources.GetObject("sbpInfo.Icon"), System.Drawing.Icon)
        Me.sbpInfo.Width = 258
        '
        'txtUser
        '
        Me.txtUser.ContextMenu = Me.ctmHelpOnly
        Me.txtUser.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser.Location = New System.Drawing.Point(32, 16)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(216, 26)
        Me.txtUser.TabIndex = 10
        Me.txtUser.Text = ""
        Me.txtUser.Visible = False
        '
        'frmLogOn
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(258, 152)
        Me.ContextMenu = Me.ctmHelpOnly
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.sb2)
        Me.Controls.Add(Me.sb1)
        Me.Controls.Add(Me.picPassword)
        Me.Controls.Add(Me.picUser)
        Me.Controls.Add(Me.cmdLogOn)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.cmbUser)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLogOn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Log On"
        CType(Me.sbpTotalUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
