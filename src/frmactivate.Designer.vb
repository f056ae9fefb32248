Partial Class frmActivate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents sb1 As System.Windows.Forms.StatusBar
    Friend WithEvents txtActivationKey As System.Windows.Forms.TextBox
    Friend WithEvents sbpInfo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents cmdActivate As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ctmHelpOnly As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmHelpOnlyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents gbKey As System.Windows.Forms.GroupBox
    Friend WithEvents gbHow As System.Windows.Forms.GroupBox
    Friend WithEvents lblPurchase As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl24 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl23 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl32 As System.Windows.Forms.Label
    Friend WithEvents lbl31 As System.Windows.Forms.Label
    Friend WithEvents lbl22 As System.Windows.Forms.Label
    Friend WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents ctmActivationKey As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmActivationKeyHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmActivationKeyPaste As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmActivate))
        Me.sb1 = New System.Windows.Forms.StatusBar
        Me.ctmHelpOnly = New System.Windows.Forms.ContextMenu
        Me.ctmHelpOnlyHelp = New System.Windows.Forms.MenuItem
        Me.sbpInfo = New System.Windows.Forms.StatusBarPanel
        Me.gbKey = New System.Windows.Forms.GroupBox
        Me.lblPurchase = New System.Windows.Forms.LinkLabel
        Me.cmdActivate = New System.Windows.Forms.Button
        Me.txtActivationKey = New System.Windows.Forms.TextBox
        Me.gbHow = New System.Windows.Forms.GroupBox
        Me.lbl24 = New System.Windows.Forms.PictureBox
        Me.lbl23 = New System.Windows.Forms.PictureBox
        Me.lbl32 = New System.Windows.Forms.Label
        Me.lbl31 = New System.Windows.Forms.Label
        Me.lbl3 = New System.Windows.Forms.Label
        Me.lbl22 = New System.Windows.Forms.Label
        Me.lbl21 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lbl11 = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctmActivationKey = New System.Windows.Forms.ContextMenu
        Me.ctmActivationKeyHelp = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ctmActivationKeyPaste = New System.Windows.Forms.MenuItem
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbKey.SuspendLayout()
        Me.gbHow.SuspendLayout()
        Me.SuspendLayout()
        '
        'sb1
        '
        Me.sb1.ContextMenu = Me.ctmHelpOnly
        Me.sb1.Location = New System.Drawing.Point(0, 458)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpInfo})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(570, 22)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 3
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
        'sbpInfo
        '
        Me.sbpInfo.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpInfo.Icon = CType(resources.GetObject("sbpInfo.Icon"), System.Drawing.Icon)
        Me.sbpInfo.Width = 570
        '
        'gbKey
        '
        Me.gbKey.ContextMenu = Me.ctmHelpOnly
        Me.gbKey.Controls.Add(Me.lblPurchase)
        Me.gbKey.Controls.Add(Me.cmdActivate)
        Me.gbKey.Controls.Add(Me.txtActivationKey)
        Me.gbKey.Location = New System.Drawing.Point(8, 328)
        Me.gbKey.Name = "gbKey"
        Me.gbKey.Size = New System.Drawing.Size(552, 120)
        Me.gbKey.TabIndex = 4
        Me.gbKey.TabStop = False
        Me.gbKey.Text = "Type or Paste your Activation Key below"
        '
        'lblPurchase
        '
        Me.lblPurchase.ContextMenu = Me.ctmHelpOnly
        Me.lblPurchase.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchase.Location = New System.Drawing.Point(16, 88)
        Me.lblPurchase.Name = "lblPurchase"
        Me.lblPurchase.Size = New System.Drawing.Size(520, 16)
        Me.lblPurchase.TabIndex = 4
        Me.lblPurchase.TabStop = True
        Me.lblPurchase.Text = "If you haven't got an Activation Key, click this link to purchase one now."
        Me.lblPurchase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblPurchase, "Activation Key website purchase link")
        '
        'cmdActivate
        '
        Me.cmdActivate.ContextMenu = Me.ctmHelpOnly
        Me.cmdActivate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActivate.Location = New System.Drawing.Point(40, 56)
        Me.cmdActivate.Name = "cmdActivate"
        Me.cmdActivate.Size = New System.Drawing.Size(472, 24)
        Me.cmdActivate.TabIndex = 3
        Me.cmdActivate.Text = "Click here after you have typed your Activation Key, or press Enter"
        '
        'txtActivationKey
        '
        Me.txtActivationKey.ContextMenu = Me.ctmActivationKey
        Me.txtActivationKey.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActivationKey.Location = New System.Drawing.Point(16, 24)
        Me.txtActivationKey.MaxLength = 35
        Me.txtActivationKey.Name = "txtActivationKey"
        Me.txtActivationKey.Size = New System.Drawing.Size(520, 26)
        Me.txtActivationKey.TabIndex = 1
        Me.txtActivationKey.Text = ""
        Me.txtActivationKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtActivationKey, "Activation Key entry box")
        '
        'gbHow
        '
        Me.gbHow.ContextMenu = Me.ctmHelpOnly
        Me.gbHow.Controls.Add(Me.lbl24)
        Me.gbHow.Controls.Add(Me.lbl23)
        Me.gbHow.Controls.Add(Me.lbl32)
        Me.gbHow.Controls.Add(Me.lbl31)
        Me.gbHow.Controls.Add(Me.lbl3)
        Me.gbHow.Controls.Add(Me.lbl22)
        Me.gbHow.Controls.Add(Me.lbl21)
        Me.gbHow.Controls.Add(Me.lbl2)
        Me.gbHow.Controls.Add(Me.lbl11)
        Me.gbHow.Controls.Add(Me.lbl1)
        Me.gbHow.Location = New System.Drawing.Point(8, 8)
        Me.gbHow.Name = "gbHow"
        Me.gbHow.Size = New System.Drawing.Size(552, 312)
        Me.gbHow.TabIndex = 5
        Me.gbHow.TabStop = False
        Me.gbHow.Text = "How to enter your Activation Key"
        '
        'lbl24
        '
        Me.lbl24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl24.ContextMenu = Me.ctmHelpOnly
        Me.lbl24.Image = CType(resources.GetObject("lbl24.Image"), System.Drawing.Image)
        Me.lbl24.Location = New System.Drawing.Point(312, 152)
        Me.lbl24.Name = "lbl24"
        Me.lbl24.Size = New System.Drawing.Size(224, 84)
        Me.lbl24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lbl24.TabIndex = 9
        Me.lbl24.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lbl24, "To print your e-mail, choose 'Print' from the 'File' menu or press Control+P. ")
        '
        'lbl23
        '
        Me.lbl23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl23.ContextMenu = Me.ctmHelpOnly
        Me.lbl23.Image = CType(resources.GetObject("lbl23.Image"), System.Drawing.Image)
        Me.lbl23.Location = New System.Drawing.Point(80, 152)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.Size = New System.Drawing.Size(224, 83)
        Me.lbl23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lbl23.TabIndex = 8
        Me.lbl23.TabStop = False
        Me.ToolTip1.SetToolTip(Me.lbl23, "To copy text, click and hold your mouse cursor from left to right to highlight th" & _
                "e text you want to copy, then press Control+C or right click your mouse and choos" & _
                "e 'Copy'.")
        '
        'lbl32
        '
        Me.lbl32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl32.ContextMenu = Me.ctmHelpOnly
        Me.lbl32.Location = New System.Drawing.Point(312, 240)
        Me.lbl32.Name = "lbl32"
        Me.lbl32.Size = New System.Drawing.Size(224, 56)
        Me.lbl32.TabIndex = 7
        Me.lbl32.Text = "Type in your Activation Key in the box below. You don't have to type the hyphens."
        Me.lbl32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl32, "Step Three")
        '
        'lbl31
        '
        Me.lbl31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl31.ContextMenu = Me.ctmHelpOnly
        Me.lbl31.Location = New System.Drawing.Point(80, 240)
        Me.lbl31.Name = "lbl31"
        Me.lbl31.Size = New System.Drawing.Size(224, 56)
        Me.lbl31.TabIndex = 6
        Me.lbl31.Text = "Click in the box below, then press Control+V, or right click your mouse and choose" & _
            " 'Paste'."
        Me.lbl31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl31, "Step Three")
        '
        'lbl3
        '
        Me.lbl3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl3.ContextMenu = Me.ctmHelpOnly
        Me.lbl3.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(16, 240)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(56, 56)
        Me.lbl3.TabIndex = 5
        Me.lbl3.Text = "3"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl3, "Step Three")
        '
        'lbl22
        '
        Me.lbl22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl22.ContextMenu = Me.ctmHelpOnly
        Me.lbl22.Location = New System.Drawing.Point(312, 88)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(224, 56)
        Me.lbl22.TabIndex = 4
        Me.lbl22.Text = "Or simply make a note of your Activation Key, or print out your e-mail."
        Me.lbl22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl22, "Step Two")
        '
        'lbl21
        '
        Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl21.ContextMenu = Me.ctmHelpOnly
        Me.lbl21.Location = New System.Drawing.Point(80, 88)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(224, 56)
        Me.lbl21.TabIndex = 3
        Me.lbl21.Text = "Highlight your Activation Code, then press Control+C, or right click your mouse a" & _
            "nd choose 'Copy'."
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl21, "Step Two")
        '
        'lbl2
        '
        Me.lbl2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl2.ContextMenu = Me.ctmHelpOnly
        Me.lbl2.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(16, 88)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(56, 144)
        Me.lbl2.TabIndex = 2
        Me.lbl2.Text = "2"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl2, "Step Two")
        '
        'lbl11
        '
        Me.lbl11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl11.ContextMenu = Me.ctmHelpOnly
        Me.lbl11.Location = New System.Drawing.Point(80, 24)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(456, 56)
        Me.lbl11.TabIndex = 1
        Me.lbl11.Text = "After you have made your purchase, check your e-mail. You should receive an order " & _
            "e-mail within minutes of making your purchase."
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl11, "Step One")
        '
        'lbl1
        '
        Me.lbl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl1.ContextMenu = Me.ctmHelpOnly
        Me.lbl1.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(16, 24)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(56, 56)
        Me.lbl1.TabIndex = 0
        Me.lbl1.Text = "1"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl1, "Step One")
        '
        'ctmActivationKey
        '
        Me.ctmActivationKey.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmActivationKeyPaste, Me.MenuItem2, Me.ctmActivationKeyHelp})
        '
        'ctmActivationKeyHelp
        '
        Me.ctmActivationKeyHelp.Index = 2
        Me.ctmActivationKeyHelp.Text = "Show help on this"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'ctmActivationKeyPaste
        '
        Me.ctmActivationKeyPaste.Index = 0
        Me.ctmActivationKeyPaste.Text = "Paste"
        '
        'frmActivate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(570, 480)
        Me.ContextMenu = Me.ctmHelpOnly
        Me.Controls.Add(Me.gbHow)
        Me.Controls.Add(Me.gbKey)
        Me.Controls.Add(Me.sb1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmActivate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.sbpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbKey.ResumeLayout(False)
        Me.gbHow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
