Partial Public Class frmKeySelect
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkShiftL = New System.Windows.Forms.CheckBox()
        Me.chkControlL = New System.Windows.Forms.CheckBox()
        Me.chkAlt = New System.Windows.Forms.CheckBox()
        Me.chkShiftR = New System.Windows.Forms.CheckBox()
        Me.chkControlR = New System.Windows.Forms.CheckBox()
        Me.cmdSpace = New System.Windows.Forms.Button()
        Me.cmdZ = New System.Windows.Forms.Button()
        Me.cmdX = New System.Windows.Forms.Button()
        Me.cmdC = New System.Windows.Forms.Button()
        Me.cmdV = New System.Windows.Forms.Button()
        Me.cmdB = New System.Windows.Forms.Button()
        Me.cmdN = New System.Windows.Forms.Button()
        Me.cmdM = New System.Windows.Forms.Button()
        Me.cmdComma = New System.Windows.Forms.Button()
        Me.cmdPeriod = New System.Windows.Forms.Button()
        Me.cmdQuestion = New System.Windows.Forms.Button()
        Me.cmdPipe = New System.Windows.Forms.Button()
        Me.cmdWindows = New System.Windows.Forms.Button()
        Me.chkCaps = New System.Windows.Forms.CheckBox()
        Me.cmdA = New System.Windows.Forms.Button()
        Me.cmdS = New System.Windows.Forms.Button()
        Me.cmdD = New System.Windows.Forms.Button()
        Me.cmdF = New System.Windows.Forms.Button()
        Me.cmdJ = New System.Windows.Forms.Button()
        Me.cmdG = New System.Windows.Forms.Button()
        Me.cmdH = New System.Windows.Forms.Button()
        Me.cmdK = New System.Windows.Forms.Button()
        Me.cmdL = New System.Windows.Forms.Button()
        Me.cmdSemicolon = New System.Windows.Forms.Button()
        Me.cmdTilde = New System.Windows.Forms.Button()
        Me.cmdHash = New System.Windows.Forms.Button()
        Me.cmdQ = New System.Windows.Forms.Button()
        Me.cmdW = New System.Windows.Forms.Button()
        Me.cmdE = New System.Windows.Forms.Button()
        Me.cmdR = New System.Windows.Forms.Button()
        Me.cmdT = New System.Windows.Forms.Button()
        Me.cmdY = New System.Windows.Forms.Button()
        Me.cmdU = New System.Windows.Forms.Button()
        Me.cmdI = New System.Windows.Forms.Button()
        Me.cmdO = New System.Windows.Forms.Button()
        Me.cmdP = New System.Windows.Forms.Button()
        Me.cmdBracketOpen = New System.Windows.Forms.Button()
        Me.cmdBracketClose = New System.Windows.Forms.Button()
        Me.cmdTab = New System.Windows.Forms.Button()
        Me.cmdCommand = New System.Windows.Forms.Button()
        Me.cmd1 = New System.Windows.Forms.Button()
        Me.cmd2 = New System.Windows.Forms.Button()
        Me.cmd3 = New System.Windows.Forms.Button()
        Me.cmd4 = New System.Windows.Forms.Button()
        Me.cmd5 = New System.Windows.Forms.Button()
        Me.cmd6 = New System.Windows.Forms.Button()
        Me.cmd7 = New System.Windows.Forms.Button()
        Me.cmd8 = New System.Windows.Forms.Button()
        Me.cmd9 = New System.Windows.Forms.Button()
        Me.cmd0 = New System.Windows.Forms.Button()
        Me.cmdMinus = New System.Windows.Forms.Button()
        Me.cmdPlus = New System.Windows.Forms.Button()
        Me.cmdBackspace = New System.Windows.Forms.Button()
        Me.cmdEnter = New System.Windows.Forms.Button()
        Me.cmdLeft = New System.Windows.Forms.Button()
        Me.cmdDown = New System.Windows.Forms.Button()
        Me.cmdRight = New System.Windows.Forms.Button()
        Me.cmdUp = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEnd = New System.Windows.Forms.Button()
        Me.cmdPageDown = New System.Windows.Forms.Button()
        Me.cmdInsert = New System.Windows.Forms.Button()
        Me.cmdHome = New System.Windows.Forms.Button()
        Me.cmdPageUp = New System.Windows.Forms.Button()
        Me.cmdPrintScreen = New System.Windows.Forms.Button()
        Me.cmdScrollLock = New System.Windows.Forms.Button()
        Me.cmdPause = New System.Windows.Forms.Button()
        Me.cmdF12 = New System.Windows.Forms.Button()
        Me.cmdF11 = New System.Windows.Forms.Button()
        Me.cmdF10 = New System.Windows.Forms.Button()
        Me.cmdF9 = New System.Windows.Forms.Button()
        Me.cmdF8 = New System.Windows.Forms.Button()
        Me.cmdF7 = New System.Windows.Forms.Button()
        Me.cmdF6 = New System.Windows.Forms.Button()
        Me.cmdF5 = New System.Windows.Forms.Button()
        Me.cmdF4 = New System.Windows.Forms.Button()
        Me.cmdF3 = New System.Windows.Forms.Button()
        Me.cmdF2 = New System.Windows.Forms.Button()
        Me.cmdF1 = New System.Windows.Forms.Button()
        Me.cmdEscape = New System.Windows.Forms.Button()
        Me.cmdKeypad6 = New System.Windows.Forms.Button()
        Me.cmdKeypad5 = New System.Windows.Forms.Button()
        Me.cmdKeypad4 = New System.Windows.Forms.Button()
        Me.cmdKeypad3 = New System.Windows.Forms.Button()
        Me.cmdKeypad2 = New System.Windows.Forms.Button()
        Me.cmdKeypad1 = New System.Windows.Forms.Button()
        Me.cmdKeypadMultiply = New System.Windows.Forms.Button()
        Me.cmdKeypadDivide = New System.Windows.Forms.Button()
        Me.cmdNumlock = New System.Windows.Forms.Button()
        Me.cmdKeypad9 = New System.Windows.Forms.Button()
        Me.cmdKeypad8 = New System.Windows.Forms.Button()
        Me.cmdKeypad7 = New System.Windows.Forms.Button()
        Me.cmdKeypadMinus = New System.Windows.Forms.Button()
        Me.cmdKeypadPeriod = New System.Windows.Forms.Button()
        Me.cmdKeypad0 = New System.Windows.Forms.Button()
        Me.cmdKeypadPlus = New System.Windows.Forms.Button()
        Me.cmdKeypadEnter = New System.Windows.Forms.Button()
        Me.sb1 = New System.Windows.Forms.StatusBar()
        Me.panShift = New System.Windows.Forms.StatusBarPanel()
        Me.panControl = New System.Windows.Forms.StatusBarPanel()
        Me.panAlt = New System.Windows.Forms.StatusBarPanel()
        Me.panHighlight = New System.Windows.Forms.StatusBarPanel()
        Me.cmdF13 = New System.Windows.Forms.Button()
        Me.cmdF14 = New System.Windows.Forms.Button()
        Me.cmdF15 = New System.Windows.Forms.Button()
        Me.cmdF16 = New System.Windows.Forms.Button()
        Me.cmdF17 = New System.Windows.Forms.Button()
        Me.cmdF18 = New System.Windows.Forms.Button()
        Me.cmdF19 = New System.Windows.Forms.Button()
        Me.cmdF20 = New System.Windows.Forms.Button()
        Me.cmdF21 = New System.Windows.Forms.Button()
        Me.cmdF22 = New System.Windows.Forms.Button()
        Me.cmdF23 = New System.Windows.Forms.Button()
        Me.cmdF24 = New System.Windows.Forms.Button()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.ctmKeySelect = New System.Windows.Forms.ContextMenu()
        Me.ctmKeySelectSmall = New System.Windows.Forms.MenuItem()
        Me.ctmKeySelectMedium = New System.Windows.Forms.MenuItem()
        Me.ctmKeySelectLarge = New System.Windows.Forms.MenuItem()
        Me.ctmKeySelectFullScreen = New System.Windows.Forms.MenuItem()
        Me.ctmKeySelectHelp = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        CType(Me.panShift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panHighlight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkShiftL
        '
        Me.chkShiftL.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkShiftL.BackColor = System.Drawing.SystemColors.Control
        Me.chkShiftL.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShiftL.Location = New System.Drawing.Point(8, 96)
        Me.chkShiftL.Name = "chkShiftL"
        Me.chkShiftL.Size = New System.Drawing.Size(24, 16)
        Me.chkShiftL.TabIndex = 0
        Me.chkShiftL.Text = "Sh"
        Me.chkShiftL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tt.SetToolTip(Me.chkShiftL, "Shift")
        '
        'chkControlL
        '
        Me.chkControlL.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkControlL.BackColor = System.Drawing.SystemColors.Control
        Me.chkControlL.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkControlL.Location = New System.Drawing.Point(8, 112)
        Me.chkControlL.Name = "chkControlL"
        Me.chkControlL.Size = New System.Drawing.Size(32, 16)
        Me.chkControlL.TabIndex = 1
        Me.chkControlL.Text = "Ctrl"
        Me.chkControlL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tt.SetToolTip(Me.chkControlL, "Control")
        '
        'chkAlt
        '
        Me.chkAlt.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkAlt.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlt.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlt.Location = New System.Drawing.Point(56, 112)
        Me.chkAlt.Name = "chkAlt"
        Me.chkAlt.Size = New System.Drawing.Size(24, 16)
        Me.chkAlt.TabIndex = 2
        Me.chkAlt.Text = "Alt"
        Me.chkAlt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tt.SetToolTip(Me.chkAlt, "Alt")
        '
        'chkShiftR
        '
        Me.chkShiftR.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkShiftR.BackColor = System.Drawing.SystemColors.Control
        Me.chkShiftR.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShiftR.Location = New System.Drawing.Point(208, 96)
        Me.chkShiftR.Name = "chkShiftR"
        Me.chkShiftR.Size = New System.Drawing.Size(56, 16)
        Me.chkShiftR.TabIndex = 3
        Me.chkShiftR.Text = "Shift"
        Me.chkShiftR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tt.SetToolTip(Me.chkShiftR, "Shift")
        '
        'chkControlR
        '
        Me.chkControlR.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkControlR.BackColor = System.Drawing.SystemColors.Control
        Me.chkControlR.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkControlR.Location = New System.Drawing.Point(232, 112)
        Me.chkControlR.Name = "chkControlR"
        Me.chkControlR.Size = New System.Drawing.Size(32, 16)
        Me.chkControlR.TabIndex = 4
        Me.chkControlR.Text = "Ctrl"
        Me.chkControlR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tt.SetToolTip(Me.chkControlR, "Control")
        '
        'cmdSpace
        '
        Me.cmdSpace.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSpace.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpace.Location = New System.Drawing.Point(80, 112)
        Me.cmdSpace.Name = "cmdSpace"
        Me.cmdSpace.Size = New System.Drawing.Size(152, 16)
        Me.cmdSpace.TabIndex = 5
        Me.cmdSpace.Text = "Space"
        Me.tt.SetToolTip(Me.cmdSpace, "Space")
        '
        'cmdZ
        '
        Me.cmdZ.BackColor = System.Drawing.SystemColors.Control
        Me.cmdZ.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZ.Location = New System.Drawing.Point(48, 96)
        Me.cmdZ.Name = "cmdZ"
        Me.cmdZ.Size = New System.Drawing.Size(16, 16)
        Me.cmdZ.TabIndex = 6
        Me.cmdZ.Text = "Z"
        Me.tt.SetToolTip(Me.cmdZ, "Z")
        '
        'cmdX
        '
        Me.cmdX.BackColor = System.Drawing.SystemColors.Control
        Me.cmdX.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdX.Location = New System.Drawing.Point(64, 96)
        Me.cmdX.Name = "cmdX"
        Me.cmdX.Size = New System.Drawing.Size(16, 16)
        Me.cmdX.TabIndex = 7
        Me.cmdX.Text = "X"
        Me.tt.SetToolTip(Me.cmdX, "X")
        '
        'cmdC
        '
        Me.cmdC.BackColor = System.Drawing.SystemColors.Control
        Me.cmdC.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdC.Location = New System.Drawing.Point(80, 96)
        Me.cmdC.Name = "cmdC"
        Me.cmdC.Size = New System.Drawing.Size(16, 16)
        Me.cmdC.TabIndex = 8
        Me.cmdC.Text = "C"
        Me.tt.SetToolTip(Me.cmdC, "C")
        '
        'cmdV
        '
        Me.cmdV.BackColor = System.Drawing.SystemColors.Control
        Me.cmdV.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdV.Location = New System.Drawing.Point(96, 96)
        Me.cmdV.Name = "cmdV"
        Me.cmdV.Size = New System.Drawing.Size(16, 16)
        Me.cmdV.TabIndex = 9
        Me.cmdV.Text = "V"
        Me.tt.SetToolTip(Me.cmdV, "V")
        '
        'cmdB
        '
        Me.cmdB.BackColor = System.Drawing.SystemColors.Control
        Me.cmdB.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdB.Location = New System.Drawing.Point(112, 96)
        Me.cmdB.Name = "cmdB"
        Me.cmdB.Size = New System.Drawing.Size(16, 16)
        Me.cmdB.TabIndex = 10
        Me.cmdB.Text = "B"
        Me.tt.SetToolTip(Me.cmdB, "B")
        '
        'cmdN
        '
        Me.cmdN.BackColor = System.Drawing.SystemColors.Control
        Me.cmdN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdN.Location = New System.Drawing.Point(128, 96)
        Me.cmdN.Name = "cmdN"
        Me.cmdN.Size = New System.Drawing.Size(16, 16)
        Me.cmdN.TabIndex = 11
        Me.cmdN.Text = "N"
        Me.tt.SetToolTip(Me.cmdN, "N")
        '
        'cmdM
        '
        Me.cmdM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdM.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdM.Location = New System.Drawing.Point(144, 96)
        Me.cmdM.Name = "cmdM"
        Me.cmdM.Size = New System.Drawing.Size(16, 16)
        Me.cmdM.TabIndex = 12
        Me.cmdM.Text = "M"
        Me.tt.SetToolTip(Me.cmdM, "M")
        '
        'cmdComma
        '
        Me.cmdComma.BackColor = System.Drawing.SystemColors.Control
        Me.cmdComma.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComma.Location = New System.Drawing.Point(160, 96)
        Me.cmdComma.Name = "cmdComma"
        Me.cmdComma.Size = New System.Drawing.Size(16, 16)
        Me.cmdComma.TabIndex = 13
        Me.cmdComma.Text = ","
        Me.tt.SetToolTip(Me.cmdComma, "Comma")
        '
        'cmdPeriod
        '
        Me.cmdPeriod.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPeriod.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPeriod.Location = New System.Drawing.Point(176, 96)
        Me.cmdPeriod.Name = "cmdPeriod"
        Me.cmdPeriod.Size = New System.Drawing.Size(16, 16)
        Me.cmdPeriod.TabIndex = 14
        Me.cmdPeriod.Text = "."
        Me.tt.SetToolTip(Me.cmdPeriod, "Period")
        '
        'cmdQuestion
        '
        Me.cmdQuestion.BackColor = System.Drawing.SystemColors.Control
        Me.cmdQuestion.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQuestion.Location = New System.Drawing.Point(192, 96)
        Me.cmdQuestion.Name = "cmdQuestion"
        Me.cmdQuestion.Size = New System.Drawing.Size(16, 16)
        Me.cmdQuestion.TabIndex = 15
        Me.cmdQuestion.Text = "?"
        Me.tt.SetToolTip(Me.cmdQuestion, "Question")
        '
        'cmdPipe
        '
        Me.cmdPipe.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPipe.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPipe.Location = New System.Drawing.Point(32, 96)
        Me.cmdPipe.Name = "cmdPipe"
        Me.cmdPipe.Size = New System.Drawing.Size(16, 16)
        Me.cmdPipe.TabIndex = 16
        Me.cmdPipe.Text = "|"
        Me.tt.SetToolTip(Me.cmdPipe, "Pipe")
        '
        'cmdWindows
        '
        Me.cmdWindows.BackColor = System.Drawing.Color.IndianRed
        Me.cmdWindows.Enabled = False
        Me.cmdWindows.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWindows.Location = New System.Drawing.Point(40, 112)
        Me.cmdWindows.Name = "cmdWindows"
        Me.cmdWindows.Size = New System.Drawing.Size(16, 16)
        Me.cmdWindows.TabIndex = 17
        '
        'chkCaps
        '
        Me.chkCaps.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkCaps.BackColor = System.Drawing.Color.IndianRed
        Me.chkCaps.Enabled = False
        Me.chkCaps.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCaps.Location = New System.Drawing.Point(8, 80)
        Me.chkCaps.Name = "chkCaps"
        Me.chkCaps.Size = New System.Drawing.Size(32, 16)
        Me.chkCaps.TabIndex = 18
        Me.chkCaps.Text = "Cap"
        Me.chkCaps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tt.SetToolTip(Me.chkCaps, "Caps Lock")
        '
        'cmdA
        '
        Me.cmdA.BackColor = System.Drawing.SystemColors.Control
        Me.cmdA.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdA.Location = New System.Drawing.Point(40, 80)
        Me.cmdA.Name = "cmdA"
        Me.cmdA.Size = New System.Drawing.Size(16, 16)
        Me.cmdA.TabIndex = 19
        Me.cmdA.Text = "A"
        Me.tt.SetToolTip(Me.cmdA, "A")
        '
        'cmdS
        '
        Me.cmdS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdS.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdS.Location = New System.Drawing.Point(56, 80)
        Me.cmdS.Name = "cmdS"
        Me.cmdS.Size = New System.Drawing.Size(16, 16)
        Me.cmdS.TabIndex = 20
        Me.cmdS.Text = "S"
        Me.tt.SetToolTip(Me.cmdS, "S")
        '
        'cmdD
        '
        Me.cmdD.BackColor = System.Drawing.SystemColors.Control
        Me.cmdD.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdD.Location = New System.Drawing.Point(72, 80)
        Me.cmdD.Name = "cmdD"
        Me.cmdD.Size = New System.Drawing.Size(16, 16)
        Me.cmdD.TabIndex = 21
        Me.cmdD.Text = "D"
        Me.tt.SetToolTip(Me.cmdD, "D")
        '
        'cmdF
        '
        Me.cmdF.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF.Location = New System.Drawing.Point(88, 80)
        Me.cmdF.Name = "cmdF"
        Me.cmdF.Size = New System.Drawing.Size(16, 16)
        Me.cmdF.TabIndex = 22
        Me.cmdF.Text = "F"
        Me.tt.SetToolTip(Me.cmdF, "F")
        '
        'cmdJ
        '
        Me.cmdJ.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJ.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJ.Location = New System.Drawing.Point(136, 80)
        Me.cmdJ.Name = "cmdJ"
        Me.cmdJ.Size = New System.Drawing.Size(16, 16)
        Me.cmdJ.TabIndex = 23
        Me.cmdJ.Text = "J"
        Me.tt.SetToolTip(Me.cmdJ, "J")
        '
        'cmdG
        '
        Me.cmdG.BackColor = System.Drawing.SystemColors.Control
        Me.cmdG.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdG.Location = New System.Drawing.Point(104, 80)
        Me.cmdG.Name = "cmdG"
        Me.cmdG.Size = New System.Drawing.Size(16, 16)
        Me.cmdG.TabIndex = 23
        Me.cmdG.Text = "G"
        Me.tt.SetToolTip(Me.cmdG, "G")
        '
        'cmdH
        '
        Me.cmdH.BackColor = System.Drawing.SystemColors.Control
        Me.cmdH.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdH.Location = New System.Drawing.Point(120, 80)
        Me.cmdH.Name = "cmdH"
        Me.cmdH.Size = New System.Drawing.Size(16, 16)
        Me.cmdH.TabIndex = 24
        Me.cmdH.Text = "H"
        Me.tt.SetToolTip(Me.cmdH, "H")
        '
        'cmdK
        '
        Me.cmdK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdK.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdK.Location = New System.Drawing.Point(152, 80)
        Me.cmdK.Name = "cmdK"
        Me.cmdK.Size = New System.Drawing.Size(16, 16)
        Me.cmdK.TabIndex = 25
        Me.cmdK.Text = "K"
        Me.tt.SetToolTip(Me.cmdK, "K")
        '
        'cmdL
        '
        Me.cmdL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdL.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdL.Location = New System.Drawing.Point(168, 80)
        Me.cmdL.Name = "cmdL"
        Me.cmdL.Size = New System.Drawing.Size(16, 16)
        Me.cmdL.TabIndex = 26
        Me.cmdL.Text = "L"
        Me.tt.SetToolTip(Me.cmdL, "L")
        '
        'cmdSemicolon
        '
        Me.cmdSemicolon.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSemicolon.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSemicolon.Location = New System.Drawing.Point(184, 80)
        Me.cmdSemicolon.Name = "cmdSemicolon"
        Me.cmdSemicolon.Size = New System.Drawing.Size(16, 16)
        Me.cmdSemicolon.TabIndex = 27
        Me.cmdSemicolon.Text = ";"
        Me.tt.SetToolTip(Me.cmdSemicolon, "Semi-colon")
        '
        'cmdTilde
        '
        Me.cmdTilde.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTilde.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTilde.Location = New System.Drawing.Point(200, 80)
        Me.cmdTilde.Name = "cmdTilde"
        Me.cmdTilde.Size = New System.Drawing.Size(16, 16)
        Me.cmdTilde.TabIndex = 28
        Me.cmdTilde.Text = "'"
        Me.tt.SetToolTip(Me.cmdTilde, "Tilde")
        '
        'cmdHash
        '
        Me.cmdHash.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHash.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHash.Location = New System.Drawing.Point(216, 80)
        Me.cmdHash.Name = "cmdHash"
        Me.cmdHash.Size = New System.Drawing.Size(16, 16)
        Me.cmdHash.TabIndex = 29
        Me.cmdHash.Text = "#"
        Me.tt.SetToolTip(Me.cmdHash, "Hash")
        '
        'cmdQ
        '
        Me.cmdQ.BackColor = System.Drawing.SystemColors.Control
        Me.cmdQ.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQ.Location = New System.Drawing.Point(32, 64)
        Me.cmdQ.Name = "cmdQ"
        Me.cmdQ.Size = New System.Drawing.Size(16, 16)
        Me.cmdQ.TabIndex = 30
        Me.cmdQ.Text = "Q"
        Me.tt.SetToolTip(Me.cmdQ, "Q")
        '
        'cmdW
        '
        Me.cmdW.BackColor = System.Drawing.SystemColors.Control
        Me.cmdW.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdW.Location = New System.Drawing.Point(48, 64)
        Me.cmdW.Name = "cmdW"
        Me.cmdW.Size = New System.Drawing.Size(16, 16)
        Me.cmdW.TabIndex = 31
        Me.cmdW.Text = "W"
        Me.tt.SetToolTip(Me.cmdW, "W")
        '
        'cmdE
        '
        Me.cmdE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdE.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdE.Location = New System.Drawing.Point(64, 64)
        Me.cmdE.Name = "cmdE"
        Me.cmdE.Size = New System.Drawing.Size(16, 16)
        Me.cmdE.TabIndex = 32
        Me.cmdE.Text = "E"
        Me.tt.SetToolTip(Me.cmdE, "E")
        '
        'cmdR
        '
        Me.cmdR.BackColor = System.Drawing.SystemColors.Control
        Me.cmdR.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdR.Location = New System.Drawing.Point(80, 64)
        Me.cmdR.Name = "cmdR"
        Me.cmdR.Size = New System.Drawing.Size(16, 16)
        Me.cmdR.TabIndex = 33
        Me.cmdR.Text = "R"
        Me.tt.SetToolTip(Me.cmdR, "R")
        '
        'cmdT
        '
        Me.cmdT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdT.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdT.Location = New System.Drawing.Point(96, 64)
        Me.cmdT.Name = "cmdT"
        Me.cmdT.Size = New System.Drawing.Size(16, 16)
        Me.cmdT.TabIndex = 34
        Me.cmdT.Text = "T"
        Me.tt.SetToolTip(Me.cmdT, "T")
        '
        'cmdY
        '
        Me.cmdY.BackColor = System.Drawing.SystemColors.Control
        Me.cmdY.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdY.Location = New System.Drawing.Point(112, 64)
        Me.cmdY.Name = "cmdY"
        Me.cmdY.Size = New System.Drawing.Size(16, 16)
        Me.cmdY.TabIndex = 35
        Me.cmdY.Text = "Y"
        Me.tt.SetToolTip(Me.cmdY, "Y")
        '
        'cmdU
        '
        Me.cmdU.BackColor = System.Drawing.SystemColors.Control
        Me.cmdU.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdU.Location = New System.Drawing.Point(128, 64)
        Me.cmdU.Name = "cmdU"
        Me.cmdU.Size = New System.Drawing.Size(16, 16)
        Me.cmdU.TabIndex = 36
        Me.cmdU.Text = "U"
        Me.tt.SetToolTip(Me.cmdU, "U")
        '
        'cmdI
        '
        Me.cmdI.BackColor = System.Drawing.SystemColors.Control
        Me.cmdI.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdI.Location = New System.Drawing.Point(144, 64)
        Me.cmdI.Name = "cmdI"
        Me.cmdI.Size = New System.Drawing.Size(16, 16)
        Me.cmdI.TabIndex = 37
        Me.cmdI.Text = "I"
        Me.tt.SetToolTip(Me.cmdI, "I")
        '
        'cmdO
        '
        Me.cmdO.BackColor = System.Drawing.SystemColors.Control
        Me.cmdO.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdO.Location = New System.Drawing.Point(160, 64)
        Me.cmdO.Name = "cmdO"
        Me.cmdO.Size = New System.Drawing.Size(16, 16)
        Me.cmdO.TabIndex = 38
        Me.cmdO.Text = "O"
        Me.tt.SetToolTip(Me.cmdO, "O")
        '
        'cmdP
        '
        Me.cmdP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdP.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdP.Location = New System.Drawing.Point(176, 64)
        Me.cmdP.Name = "cmdP"
        Me.cmdP.Size = New System.Drawing.Size(16, 16)
        Me.cmdP.TabIndex = 39
        Me.cmdP.Text = "P"
        Me.tt.SetToolTip(Me.cmdP, "P")
        '
        'cmdBracketOpen
        '
        Me.cmdBracketOpen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBracketOpen.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBracketOpen.Location = New System.Drawing.Point(192, 64)
        Me.cmdBracketOpen.Name = "cmdBracketOpen"
        Me.cmdBracketOpen.Size = New System.Drawing.Size(16, 16)
        Me.cmdBracketOpen.TabIndex = 40
        Me.cmdBracketOpen.Text = "["
        Me.tt.SetToolTip(Me.cmdBracketOpen, "Open bracket")
        '
        'cmdBracketClose
        '
        Me.cmdBracketClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBracketClose.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBracketClose.Location = New System.Drawing.Point(208, 64)
        Me.cmdBracketClose.Name = "cmdBracketClose"
        Me.cmdBracketClose.Size = New System.Drawing.Size(16, 16)
        Me.cmdBracketClose.TabIndex = 41
        Me.cmdBracketClose.Text = "]"
        Me.tt.SetToolTip(Me.cmdBracketClose, "Close bracket")
        '
        'cmdTab
        '
        Me.cmdTab.BackColor = System.Drawing.Color.IndianRed
        Me.cmdTab.Enabled = False
        Me.cmdTab.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTab.Location = New System.Drawing.Point(8, 64)
        Me.cmdTab.Name = "cmdTab"
        Me.cmdTab.Size = New System.Drawing.Size(24, 16)
        Me.cmdTab.TabIndex = 42
        Me.cmdTab.Text = "Tb"
        Me.tt.SetToolTip(Me.cmdTab, "Tab")
        '
        'cmdCommand
        '
        Me.cmdCommand.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCommand.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCommand.Location = New System.Drawing.Point(8, 48)
        Me.cmdCommand.Name = "cmdCommand"
        Me.cmdCommand.Size = New System.Drawing.Size(16, 16)
        Me.cmdCommand.TabIndex = 43
        Me.cmdCommand.Text = "`"
        Me.tt.SetToolTip(Me.cmdCommand, "Command")
        '
        'cmd1
        '
        Me.cmd1.BackColor = System.Drawing.SystemColors.Control
        Me.cmd1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd1.Location = New System.Drawing.Point(24, 48)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(16, 16)
        Me.cmd1.TabIndex = 44
        Me.cmd1.Text = "1"
        Me.tt.SetToolTip(Me.cmd1, "1")
        '
        'cmd2
        '
        Me.cmd2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd2.Location = New System.Drawing.Point(40, 48)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(16, 16)
        Me.cmd2.TabIndex = 45
        Me.cmd2.Text = "2"
        Me.tt.SetToolTip(Me.cmd2, "2")
        '
        'cmd3
        '
        Me.cmd3.BackColor = System.Drawing.SystemColors.Control
        Me.cmd3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd3.Location = New System.Drawing.Point(56, 48)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(16, 16)
        Me.cmd3.TabIndex = 46
        Me.cmd3.Text = "3"
        Me.tt.SetToolTip(Me.cmd3, "3")
        '
        'cmd4
        '
        Me.cmd4.BackColor = System.Drawing.SystemColors.Control
        Me.cmd4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd4.Location = New System.Drawing.Point(72, 48)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(16, 16)
        Me.cmd4.TabIndex = 47
        Me.cmd4.Text = "4"
        Me.tt.SetToolTip(Me.cmd4, "4")
        '
        'cmd5
        '
        Me.cmd5.BackColor = System.Drawing.SystemColors.Control
        Me.cmd5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd5.Location = New System.Drawing.Point(88, 48)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(16, 16)
        Me.cmd5.TabIndex = 48
        Me.cmd5.Text = "5"
        Me.tt.SetToolTip(Me.cmd5, "5")
        '
        'cmd6
        '
        Me.cmd6.BackColor = System.Drawing.SystemColors.Control
        Me.cmd6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd6.Location = New System.Drawing.Point(104, 48)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(16, 16)
        Me.cmd6.TabIndex = 49
        Me.cmd6.Text = "6"
        Me.tt.SetToolTip(Me.cmd6, "6")
        '
        'cmd7
        '
        Me.cmd7.BackColor = System.Drawing.SystemColors.Control
        Me.cmd7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd7.Location = New System.Drawing.Point(120, 48)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(16, 16)
        Me.cmd7.TabIndex = 50
        Me.cmd7.Text = "7"
        Me.tt.SetToolTip(Me.cmd7, "7")
        '
        'cmd8
        '
        Me.cmd8.BackColor = System.Drawing.SystemColors.Control
        Me.cmd8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd8.Location = New System.Drawing.Point(136, 48)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(16, 16)
        Me.cmd8.TabIndex = 51
        Me.cmd8.Text = "8"
        Me.tt.SetToolTip(Me.cmd8, "8")
        '
        'cmd9
        '
        Me.cmd9.BackColor = System.Drawing.SystemColors.Control
        Me.cmd9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd9.Location = New System.Drawing.Point(152, 48)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(16, 16)
        Me.cmd9.TabIndex = 52
        Me.cmd9.Text = "9"
        Me.tt.SetToolTip(Me.cmd9, "9")
        '
        'cmd0
        '
        Me.cmd0.BackColor = System.Drawing.SystemColors.Control
        Me.cmd0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd0.Location = New System.Drawing.Point(168, 48)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(16, 16)
        Me.cmd0.TabIndex = 54
        Me.cmd0.Text = "0"
        Me.tt.SetToolTip(Me.cmd0, "0")
        '
        'cmdMinus
        '
        Me.cmdMinus.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMinus.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinus.Location = New System.Drawing.Point(184, 48)
        Me.cmdMinus.Name = "cmdMinus"
        Me.cmdMinus.Size = New System.Drawing.Size(16, 16)
        Me.cmdMinus.TabIndex = 55
        Me.cmdMinus.Text = "-"
        '
        'cmdPlus
        '
        Me.cmdPlus.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlus.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlus.Location = New System.Drawing.Point(200, 48)
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.Size = New System.Drawing.Size(16, 16)
        Me.cmdPlus.TabIndex = 56
        Me.cmdPlus.Text = "+"
        '
        'cmdBackspace
        '
        Me.cmdBackspace.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBackspace.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBackspace.Location = New System.Drawing.Point(216, 48)
        Me.cmdBackspace.Name = "cmdBackspace"
        Me.cmdBackspace.Size = New System.Drawing.Size(48, 16)
        Me.cmdBackspace.TabIndex = 57
        Me.cmdBackspace.Text = "Back"
        Me.tt.SetToolTip(Me.cmdBackspace, "Backspace")
        '
        'cmdEnter
        '
        Me.cmdEnter.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnter.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnter.Location = New System.Drawing.Point(232, 64)
        Me.cmdEnter.Name = "cmdEnter"
        Me.cmdEnter.Size = New System.Drawing.Size(32, 32)
        Me.cmdEnter.TabIndex = 58
        Me.cmdEnter.Text = "Enter"
        Me.tt.SetToolTip(Me.cmdEnter, "Enter")
        '
        'cmdLeft
        '
        Me.cmdLeft.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLeft.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLeft.Location = New System.Drawing.Point(272, 112)
        Me.cmdLeft.Name = "cmdLeft"
        Me.cmdLeft.Size = New System.Drawing.Size(16, 16)
        Me.cmdLeft.TabIndex = 59
        Me.cmdLeft.Text = "Left"
        Me.tt.SetToolTip(Me.cmdLeft, "Cursor Left")
        '
        'cmdDown
        '
        Me.cmdDown.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDown.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDown.Location = New System.Drawing.Point(288, 112)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(16, 16)
        Me.cmdDown.TabIndex = 60
        Me.cmdDown.Text = "Down"
        Me.tt.SetToolTip(Me.cmdDown, "Cursor Down")
        '
        'cmdRight
        '
        Me.cmdRight.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRight.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRight.Location = New System.Drawing.Point(304, 112)
        Me.cmdRight.Name = "cmdRight"
        Me.cmdRight.Size = New System.Drawing.Size(16, 16)
        Me.cmdRight.TabIndex = 61
        Me.cmdRight.Text = "Right"
        Me.tt.SetToolTip(Me.cmdRight, "Cursor Right")
        '
        'cmdUp
        '
        Me.cmdUp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUp.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUp.Location = New System.Drawing.Point(288, 96)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(16, 16)
        Me.cmdUp.TabIndex = 62
        Me.cmdUp.Text = "Up"
        Me.tt.SetToolTip(Me.cmdUp, "Cursor Up")
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(272, 64)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(16, 16)
        Me.cmdDelete.TabIndex = 63
        Me.cmdDelete.Text = "Delete"
        Me.tt.SetToolTip(Me.cmdDelete, "Delete")
        '
        'cmdEnd
        '
        Me.cmdEnd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnd.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnd.Location = New System.Drawing.Point(288, 64)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(16, 16)
        Me.cmdEnd.TabIndex = 64
        Me.cmdEnd.Text = "End"
        Me.tt.SetToolTip(Me.cmdEnd, "End")
        '
        'cmdPageDown
        '
        Me.cmdPageDown.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPageDown.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPageDown.Location = New System.Drawing.Point(304, 64)
        Me.cmdPageDown.Name = "cmdPageDown"
        Me.cmdPageDown.Size = New System.Drawing.Size(16, 16)
        Me.cmdPageDown.TabIndex = 65
        Me.cmdPageDown.Text = "Page Down"
        Me.tt.SetToolTip(Me.cmdPageDown, "Page Down")
        '
        'cmdInsert
        '
        Me.cmdInsert.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInsert.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInsert.Location = New System.Drawing.Point(272, 48)
        Me.cmdInsert.Name = "cmdInsert"
        Me.cmdInsert.Size = New System.Drawing.Size(16, 16)
        Me.cmdInsert.TabIndex = 66
        Me.cmdInsert.Text = "Insert"
        Me.tt.SetToolTip(Me.cmdInsert, "Insert")
        '
        'cmdHome
        '
        Me.cmdHome.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHome.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHome.Location = New System.Drawing.Point(288, 48)
        Me.cmdHome.Name = "cmdHome"
        Me.cmdHome.Size = New System.Drawing.Size(16, 16)
        Me.cmdHome.TabIndex = 67
        Me.cmdHome.Text = "Home"
        Me.tt.SetToolTip(Me.cmdHome, "Home")
        '
        'cmdPageUp
        '
        Me.cmdPageUp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPageUp.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPageUp.Location = New System.Drawing.Point(304, 48)
        Me.cmdPageUp.Name = "cmdPageUp"
        Me.cmdPageUp.Size = New System.Drawing.Size(16, 16)
        Me.cmdPageUp.TabIndex = 68
        Me.cmdPageUp.Text = "Page Up"
        Me.tt.SetToolTip(Me.cmdPageUp, "Page Up")
        '
        'cmdPrintScreen
        '
        Me.cmdPrintScreen.BackColor = System.Drawing.Color.IndianRed
        Me.cmdPrintScreen.Enabled = False
        Me.cmdPrintScreen.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintScreen.Location = New System.Drawing.Point(272, 24)
        Me.cmdPrintScreen.Name = "cmdPrintScreen"
        Me.cmdPrintScreen.Size = New System.Drawing.Size(16, 16)
        Me.cmdPrintScreen.TabIndex = 69
        Me.cmdPrintScreen.Text = "Print Screen"
        '
        'cmdScrollLock
        '
        Me.cmdScrollLock.BackColor = System.Drawing.Color.IndianRed
        Me.cmdScrollLock.Enabled = False
        Me.cmdScrollLock.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScrollLock.Location = New System.Drawing.Point(288, 24)
        Me.cmdScrollLock.Name = "cmdScrollLock"
        Me.cmdScrollLock.Size = New System.Drawing.Size(16, 16)
        Me.cmdScrollLock.TabIndex = 70
        Me.cmdScrollLock.Text = "Scroll Lock"
        Me.tt.SetToolTip(Me.cmdScrollLock, "Scr")
        '
        'cmdPause
        '
        Me.cmdPause.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPause.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPause.Location = New System.Drawing.Point(304, 24)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New System.Drawing.Size(16, 16)
        Me.cmdPause.TabIndex = 71
        Me.cmdPause.Text = "Pause"
        Me.tt.SetToolTip(Me.cmdPause, "Pause")
        '
        'cmdF12
        '
        Me.cmdF12.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF12.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF12.Location = New System.Drawing.Point(248, 24)
        Me.cmdF12.Name = "cmdF12"
        Me.cmdF12.Size = New System.Drawing.Size(16, 16)
        Me.cmdF12.TabIndex = 72
        Me.cmdF12.Text = "F12"
        Me.tt.SetToolTip(Me.cmdF12, "F12")
        '
        'cmdF11
        '
        Me.cmdF11.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF11.Location = New System.Drawing.Point(232, 24)
        Me.cmdF11.Name = "cmdF11"
        Me.cmdF11.Size = New System.Drawing.Size(16, 16)
        Me.cmdF11.TabIndex = 73
        Me.cmdF11.Text = "F11"
        Me.tt.SetToolTip(Me.cmdF11, "F11")
        '
        'cmdF10
        '
        Me.cmdF10.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF10.Location = New System.Drawing.Point(216, 24)
        Me.cmdF10.Name = "cmdF10"
        Me.cmdF10.Size = New System.Drawing.Size(16, 16)
        Me.cmdF10.TabIndex = 74
        Me.cmdF10.Text = "F10"
        Me.tt.SetToolTip(Me.cmdF10, "F10")
        '
        'cmdF9
        '
        Me.cmdF9.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF9.Location = New System.Drawing.Point(200, 24)
        Me.cmdF9.Name = "cmdF9"
        Me.cmdF9.Size = New System.Drawing.Size(16, 16)
        Me.cmdF9.TabIndex = 75
        Me.cmdF9.Text = "F9"
        Me.tt.SetToolTip(Me.cmdF9, "F9")
        '
        'cmdF8
        '
        Me.cmdF8.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF8.Location = New System.Drawing.Point(168, 24)
        Me.cmdF8.Name = "cmdF8"
        Me.cmdF8.Size = New System.Drawing.Size(16, 16)
        Me.cmdF8.TabIndex = 76
        Me.cmdF8.Text = "F8"
        Me.tt.SetToolTip(Me.cmdF8, "F8")
        '
        'cmdF7
        '
        Me.cmdF7.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF7.Location = New System.Drawing.Point(152, 24)
        Me.cmdF7.Name = "cmdF7"
        Me.cmdF7.Size = New System.Drawing.Size(16, 16)
        Me.cmdF7.TabIndex = 77
        Me.cmdF7.Text = "F7"
        Me.tt.SetToolTip(Me.cmdF7, "F7")
        '
        'cmdF6
        '
        Me.cmdF6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF6.Location = New System.Drawing.Point(136, 24)
        Me.cmdF6.Name = "cmdF6"
        Me.cmdF6.Size = New System.Drawing.Size(16, 16)
        Me.cmdF6.TabIndex = 78
        Me.cmdF6.Text = "F6"
        Me.tt.SetToolTip(Me.cmdF6, "F6")
        '
        'cmdF5
        '
        Me.cmdF5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF5.Location = New System.Drawing.Point(120, 24)
        Me.cmdF5.Name = "cmdF5"
        Me.cmdF5.Size = New System.Drawing.Size(16, 16)
        Me.cmdF5.TabIndex = 79
        Me.cmdF5.Text = "F5"
        Me.tt.SetToolTip(Me.cmdF5, "F5")
        '
        'cmdF4
        '
        Me.cmdF4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF4.Location = New System.Drawing.Point(88, 24)
        Me.cmdF4.Name = "cmdF4"
        Me.cmdF4.Size = New System.Drawing.Size(16, 16)
        Me.cmdF4.TabIndex = 80
        Me.cmdF4.Text = "F4"
        Me.tt.SetToolTip(Me.cmdF4, "F4")
        '
        'cmdF3
        '
        Me.cmdF3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF3.Location = New System.Drawing.Point(72, 24)
        Me.cmdF3.Name = "cmdF3"
        Me.cmdF3.Size = New System.Drawing.Size(16, 16)
        Me.cmdF3.TabIndex = 81
        Me.cmdF3.Text = "F3"
        Me.tt.SetToolTip(Me.cmdF3, "F3")
        '
        'cmdF2
        '
        Me.cmdF2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF2.Location = New System.Drawing.Point(56, 24)
        Me.cmdF2.Name = "cmdF2"
        Me.cmdF2.Size = New System.Drawing.Size(16, 16)
        Me.cmdF2.TabIndex = 82
        Me.cmdF2.Text = "F2"
        Me.tt.SetToolTip(Me.cmdF2, "F2")
        '
        'cmdF1
        '
        Me.cmdF1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF1.Location = New System.Drawing.Point(40, 24)
        Me.cmdF1.Name = "cmdF1"
        Me.cmdF1.Size = New System.Drawing.Size(16, 16)
        Me.cmdF1.TabIndex = 83
        Me.cmdF1.Text = "F1"
        Me.tt.SetToolTip(Me.cmdF1, "F1")
        '
        'cmdEscape
        '
        Me.cmdEscape.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEscape.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEscape.Location = New System.Drawing.Point(8, 24)
        Me.cmdEscape.Name = "cmdEscape"
        Me.cmdEscape.Size = New System.Drawing.Size(16, 16)
        Me.cmdEscape.TabIndex = 84
        Me.cmdEscape.Text = "Esc"
        Me.tt.SetToolTip(Me.cmdEscape, "Escape")
        '
        'cmdKeypad6
        '
        Me.cmdKeypad6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad6.Location = New System.Drawing.Point(360, 80)
        Me.cmdKeypad6.Name = "cmdKeypad6"
        Me.cmdKeypad6.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypad6.TabIndex = 90
        Me.cmdKeypad6.Text = "6"
        Me.tt.SetToolTip(Me.cmdKeypad6, "Keypad 6")
        '
        'cmdKeypad5
        '
        Me.cmdKeypad5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad5.Location = New System.Drawing.Point(344, 80)
        Me.cmdKeypad5.Name = "cmdKeypad5"
        Me.cmdKeypad5.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypad5.TabIndex = 89
        Me.cmdKeypad5.Text = "5"
        Me.tt.SetToolTip(Me.cmdKeypad5, "Keypad 5")
        '
        'cmdKeypad4
        '
        Me.cmdKeypad4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad4.Location = New System.Drawing.Point(328, 80)
        Me.cmdKeypad4.Name = "cmdKeypad4"
        Me.cmdKeypad4.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypad4.TabIndex = 88
        Me.cmdKeypad4.Text = "4"
        Me.tt.SetToolTip(Me.cmdKeypad4, "Keypad 4")
        '
        'cmdKeypad3
        '
        Me.cmdKeypad3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad3.Location = New System.Drawing.Point(360, 96)
        Me.cmdKeypad3.Name = "cmdKeypad3"
        Me.cmdKeypad3.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypad3.TabIndex = 87
        Me.cmdKeypad3.Text = "3"
        Me.tt.SetToolTip(Me.cmdKeypad3, "Keypad 3")
        '
        'cmdKeypad2
        '
        Me.cmdKeypad2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad2.Location = New System.Drawing.Point(344, 96)
        Me.cmdKeypad2.Name = "cmdKeypad2"
        Me.cmdKeypad2.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypad2.TabIndex = 86
        Me.cmdKeypad2.Text = "2"
        Me.tt.SetToolTip(Me.cmdKeypad2, "Keypad 2")
        '
        'cmdKeypad1
        '
        Me.cmdKeypad1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad1.Location = New System.Drawing.Point(328, 96)
        Me.cmdKeypad1.Name = "cmdKeypad1"
        Me.cmdKeypad1.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypad1.TabIndex = 85
        Me.cmdKeypad1.Text = "1"
        Me.tt.SetToolTip(Me.cmdKeypad1, "Keypad 1")
        '
        'cmdKeypadMultiply
        '
        Me.cmdKeypadMultiply.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypadMultiply.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypadMultiply.Location = New System.Drawing.Point(360, 48)
        Me.cmdKeypadMultiply.Name = "cmdKeypadMultiply"
        Me.cmdKeypadMultiply.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypadMultiply.TabIndex = 96
        Me.cmdKeypadMultiply.Text = "*"
        Me.tt.SetToolTip(Me.cmdKeypadMultiply, "Keypad Multiply")
        '
        'cmdKeypadDivide
        '
        Me.cmdKeypadDivide.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypadDivide.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypadDivide.Location = New System.Drawing.Point(344, 48)
        Me.cmdKeypadDivide.Name = "cmdKeypadDivide"
        Me.cmdKeypadDivide.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypadDivide.TabIndex = 95
        Me.cmdKeypadDivide.Text = "/"
        Me.tt.SetToolTip(Me.cmdKeypadDivide, "Keypad Divide")
        '
        'cmdNumlock
        '
        Me.cmdNumlock.BackColor = System.Drawing.Color.IndianRed
        Me.cmdNumlock.Enabled = False
        Me.cmdNumlock.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNumlock.Location = New System.Drawing.Point(328, 48)
        Me.cmdNumlock.Name = "cmdNumlock"
        Me.cmdNumlock.Size = New System.Drawing.Size(16, 16)
        Me.cmdNumlock.TabIndex = 94
        Me.cmdNumlock.Text = "Num Lock"
        Me.tt.SetToolTip(Me.cmdNumlock, "Num Lock")
        '
        'cmdKeypad9
        '
        Me.cmdKeypad9.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad9.Location = New System.Drawing.Point(360, 64)
        Me.cmdKeypad9.Name = "cmdKeypad9"
        Me.cmdKeypad9.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypad9.TabIndex = 93
        Me.cmdKeypad9.Text = "9"
        Me.tt.SetToolTip(Me.cmdKeypad9, "Keypad 9")
        '
        'cmdKeypad8
        '
        Me.cmdKeypad8.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad8.Location = New System.Drawing.Point(344, 64)
        Me.cmdKeypad8.Name = "cmdKeypad8"
        Me.cmdKeypad8.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypad8.TabIndex = 92
        Me.cmdKeypad8.Text = "8"
        Me.tt.SetToolTip(Me.cmdKeypad8, "Keypad 8")
        '
        'cmdKeypad7
        '
        Me.cmdKeypad7.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad7.Location = New System.Drawing.Point(328, 64)
        Me.cmdKeypad7.Name = "cmdKeypad7"
        Me.cmdKeypad7.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypad7.TabIndex = 91
        Me.cmdKeypad7.Text = "7"
        Me.tt.SetToolTip(Me.cmdKeypad7, "Keypad 7")
        '
        'cmdKeypadMinus
        '
        Me.cmdKeypadMinus.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypadMinus.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypadMinus.Location = New System.Drawing.Point(376, 48)
        Me.cmdKeypadMinus.Name = "cmdKeypadMinus"
        Me.cmdKeypadMinus.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypadMinus.TabIndex = 97
        Me.cmdKeypadMinus.Text = "-"
        Me.tt.SetToolTip(Me.cmdKeypadMinus, "Keypad Subtract")
        '
        'cmdKeypadPeriod
        '
        Me.cmdKeypadPeriod.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypadPeriod.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypadPeriod.Location = New System.Drawing.Point(360, 112)
        Me.cmdKeypadPeriod.Name = "cmdKeypadPeriod"
        Me.cmdKeypadPeriod.Size = New System.Drawing.Size(16, 16)
        Me.cmdKeypadPeriod.TabIndex = 98
        Me.cmdKeypadPeriod.Text = "."
        Me.tt.SetToolTip(Me.cmdKeypadPeriod, "Keypad Decimal")
        '
        'cmdKeypad0
        '
        Me.cmdKeypad0.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypad0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypad0.Location = New System.Drawing.Point(328, 112)
        Me.cmdKeypad0.Name = "cmdKeypad0"
        Me.cmdKeypad0.Size = New System.Drawing.Size(32, 16)
        Me.cmdKeypad0.TabIndex = 99
        Me.cmdKeypad0.Text = "0"
        Me.tt.SetToolTip(Me.cmdKeypad0, "Keypad 0")
        '
        'cmdKeypadPlus
        '
        Me.cmdKeypadPlus.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKeypadPlus.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypadPlus.Location = New System.Drawing.Point(376, 64)
        Me.cmdKeypadPlus.Name = "cmdKeypadPlus"
        Me.cmdKeypadPlus.Size = New System.Drawing.Size(16, 32)
        Me.cmdKeypadPlus.TabIndex = 100
        Me.cmdKeypadPlus.Text = "+"
        Me.tt.SetToolTip(Me.cmdKeypadPlus, "Keypad Add")
        '
        'cmdKeypadEnter
        '
        Me.cmdKeypadEnter.BackColor = System.Drawing.Color.IndianRed
        Me.cmdKeypadEnter.Enabled = False
        Me.cmdKeypadEnter.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeypadEnter.Location = New System.Drawing.Point(376, 96)
        Me.cmdKeypadEnter.Name = "cmdKeypadEnter"
        Me.cmdKeypadEnter.Size = New System.Drawing.Size(16, 32)
        Me.cmdKeypadEnter.TabIndex = 101
        Me.cmdKeypadEnter.Text = "Enter"
        Me.tt.SetToolTip(Me.cmdKeypadEnter, "Keypad Enter")
        '
        'sb1
        '
        Me.sb1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb1.Location = New System.Drawing.Point(0, 136)
        Me.sb1.Name = "sb1"
        Me.sb1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.panShift, Me.panControl, Me.panAlt, Me.panHighlight})
        Me.sb1.ShowPanels = True
        Me.sb1.Size = New System.Drawing.Size(400, 16)
        Me.sb1.SizingGrip = False
        Me.sb1.TabIndex = 102
        '
        'panShift
        '
        Me.panShift.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.panShift.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.panShift.ToolTipText = "Shift status"
        '
        'panControl
        '
        Me.panControl.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.panControl.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.panControl.ToolTipText = "Control status"
        '
        'panAlt
        '
        Me.panAlt.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.panAlt.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.panAlt.ToolTipText = "Alt status"
        '
        'panHighlight
        '
        Me.panHighlight.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.panHighlight.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.panHighlight.ToolTipText = "Original key assignment"
        '
        'cmdF13
        '
        Me.cmdF13.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF13.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF13.Location = New System.Drawing.Point(40, 8)
        Me.cmdF13.Name = "cmdF13"
        Me.cmdF13.Size = New System.Drawing.Size(16, 16)
        Me.cmdF13.TabIndex = 115
        Me.cmdF13.Text = "F13"
        Me.tt.SetToolTip(Me.cmdF13, "F13")
        '
        'cmdF14
        '
        Me.cmdF14.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF14.Location = New System.Drawing.Point(56, 8)
        Me.cmdF14.Name = "cmdF14"
        Me.cmdF14.Size = New System.Drawing.Size(16, 16)
        Me.cmdF14.TabIndex = 114
        Me.cmdF14.Text = "F14"
        Me.tt.SetToolTip(Me.cmdF14, "F14")
        '
        'cmdF15
        '
        Me.cmdF15.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF15.Location = New System.Drawing.Point(72, 8)
        Me.cmdF15.Name = "cmdF15"
        Me.cmdF15.Size = New System.Drawing.Size(16, 16)
        Me.cmdF15.TabIndex = 113
        Me.cmdF15.Text = "F15"
        Me.tt.SetToolTip(Me.cmdF15, "F15")
        '
        'cmdF16
        '
        Me.cmdF16.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF16.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF16.Location = New System.Drawing.Point(88, 8)
        Me.cmdF16.Name = "cmdF16"
        Me.cmdF16.Size = New System.Drawing.Size(16, 16)
        Me.cmdF16.TabIndex = 112
        Me.cmdF16.Text = "F16"
        Me.tt.SetToolTip(Me.cmdF16, "F16")
        '
        'cmdF17
        '
        Me.cmdF17.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF17.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF17.Location = New System.Drawing.Point(120, 8)
        Me.cmdF17.Name = "cmdF17"
        Me.cmdF17.Size = New System.Drawing.Size(16, 16)
        Me.cmdF17.TabIndex = 111
        Me.cmdF17.Text = "F17"
        Me.tt.SetToolTip(Me.cmdF17, "F17")
        '
        'cmdF18
        '
        Me.cmdF18.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF18.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF18.Location = New System.Drawing.Point(136, 8)
        Me.cmdF18.Name = "cmdF18"
        Me.cmdF18.Size = New System.Drawing.Size(16, 16)
        Me.cmdF18.TabIndex = 110
        Me.cmdF18.Text = "F18"
        Me.tt.SetToolTip(Me.cmdF18, "F18")
        '
        'cmdF19
        '
        Me.cmdF19.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF19.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF19.Location = New System.Drawing.Point(152, 8)
        Me.cmdF19.Name = "cmdF19"
        Me.cmdF19.Size = New System.Drawing.Size(16, 16)
        Me.cmdF19.TabIndex = 109
        Me.cmdF19.Text = "F19"
        Me.tt.SetToolTip(Me.cmdF19, "F19")
        '
        'cmdF20
        '
        Me.cmdF20.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF20.Location = New System.Drawing.Point(168, 8)
        Me.cmdF20.Name = "cmdF20"
        Me.cmdF20.Size = New System.Drawing.Size(16, 16)
        Me.cmdF20.TabIndex = 108
        Me.cmdF20.Text = "F20"
        Me.tt.SetToolTip(Me.cmdF20, "F20")
        '
        'cmdF21
        '
        Me.cmdF21.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF21.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF21.Location = New System.Drawing.Point(200, 8)
        Me.cmdF21.Name = "cmdF21"
        Me.cmdF21.Size = New System.Drawing.Size(16, 16)
        Me.cmdF21.TabIndex = 107
        Me.cmdF21.Text = "F21"
        Me.tt.SetToolTip(Me.cmdF21, "F21")
        '
        'cmdF22
        '
        Me.cmdF22.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF22.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF22.Location = New System.Drawing.Point(216, 8)
        Me.cmdF22.Name = "cmdF22"
        Me.cmdF22.Size = New System.Drawing.Size(16, 16)
        Me.cmdF22.TabIndex = 106
        Me.cmdF22.Text = "F22"
        Me.tt.SetToolTip(Me.cmdF22, "F22")
        '
        'cmdF23
        '
        Me.cmdF23.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF23.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF23.Location = New System.Drawing.Point(232, 8)
        Me.cmdF23.Name = "cmdF23"
        Me.cmdF23.Size = New System.Drawing.Size(16, 16)
        Me.cmdF23.TabIndex = 105
        Me.cmdF23.Text = "F23"
        Me.tt.SetToolTip(Me.cmdF23, "F23")
        '
        'cmdF24
        '
        Me.cmdF24.BackColor = System.Drawing.SystemColors.Control
        Me.cmdF24.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF24.Location = New System.Drawing.Point(248, 8)
        Me.cmdF24.Name = "cmdF24"
        Me.cmdF24.Size = New System.Drawing.Size(16, 16)
        Me.cmdF24.TabIndex = 104
        Me.cmdF24.Text = "F24"
        Me.tt.SetToolTip(Me.cmdF24, "F24")
        '
        'tmrDisplay
        '
        Me.tmrDisplay.Enabled = True
        '
        'ctmKeySelect
        '
        Me.ctmKeySelect.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmKeySelectSmall, Me.ctmKeySelectMedium, Me.ctmKeySelectLarge, Me.ctmKeySelectFullScreen, Me.MenuItem2, Me.ctmKeySelectHelp})
        '
        'ctmKeySelectSmall
        '
        Me.ctmKeySelectSmall.Index = 0
        Me.ctmKeySelectSmall.Text = "Small"
        '
        'ctmKeySelectMedium
        '
        Me.ctmKeySelectMedium.Index = 1
        Me.ctmKeySelectMedium.Text = "Medium"
        '
        'ctmKeySelectLarge
        '
        Me.ctmKeySelectLarge.Index = 2
        Me.ctmKeySelectLarge.Text = "Large"
        '
        'ctmKeySelectFullScreen
        '
        Me.ctmKeySelectFullScreen.Index = 3
        Me.ctmKeySelectFullScreen.Text = "Full screen"
        '
        'ctmKeySelectHelp
        '
        Me.ctmKeySelectHelp.Index = 5
        Me.ctmKeySelectHelp.Text = "Show help on this"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Text = "-"
        '
        'frmKeySelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Desktop
        Me.ClientSize = New System.Drawing.Size(400, 152)
        Me.ContextMenu = Me.ctmKeySelect
        Me.Controls.Add(Me.cmdF13)
        Me.Controls.Add(Me.cmdF14)
        Me.Controls.Add(Me.cmdF15)
        Me.Controls.Add(Me.cmdF16)
        Me.Controls.Add(Me.cmdF17)
        Me.Controls.Add(Me.cmdF18)
        Me.Controls.Add(Me.cmdF19)
        Me.Controls.Add(Me.cmdF20)
        Me.Controls.Add(Me.cmdF21)
        Me.Controls.Add(Me.cmdF22)
        Me.Controls.Add(Me.cmdF23)
        Me.Controls.Add(Me.cmdF24)
        Me.Controls.Add(Me.sb1)
        Me.Controls.Add(Me.cmdKeypadEnter)
        Me.Controls.Add(Me.cmdKeypadPlus)
        Me.Controls.Add(Me.cmdKeypad0)
        Me.Controls.Add(Me.cmdKeypadPeriod)
        Me.Controls.Add(Me.cmdKeypadMinus)
        Me.Controls.Add(Me.cmdKeypadMultiply)
        Me.Controls.Add(Me.cmdKeypadDivide)
        Me.Controls.Add(Me.cmdNumlock)
        Me.Controls.Add(Me.cmdKeypad9)
        Me.Controls.Add(Me.cmdKeypad8)
        Me.Controls.Add(Me.cmdKeypad7)
        Me.Controls.Add(Me.cmdKeypad6)
        Me.Controls.Add(Me.cmdKeypad5)
        Me.Controls.Add(Me.cmdKeypad4)
        Me.Controls.Add(Me.cmdKeypad3)
        Me.Controls.Add(Me.cmdKeypad2)
        Me.Controls.Add(Me.cmdKeypad1)
        Me.Controls.Add(Me.cmdEscape)
        Me.Controls.Add(Me.cmdF1)
        Me.Controls.Add(Me.cmdF2)
        Me.Controls.Add(Me.cmdF3)
        Me.Controls.Add(Me.cmdF4)
        Me.Controls.Add(Me.cmdF5)
        Me.Controls.Add(Me.cmdF6)
        Me.Controls.Add(Me.cmdF7)
        Me.Controls.Add(Me.cmdF8)
        Me.Controls.Add(Me.cmdF9)
        Me.Controls.Add(Me.cmdF10)
        Me.Controls.Add(Me.cmdF11)
        Me.Controls.Add(Me.cmdF12)
        Me.Controls.Add(Me.cmdPause)
        Me.Controls.Add(Me.cmdScrollLock)
        Me.Controls.Add(Me.cmdPrintScreen)
        Me.Controls.Add(Me.cmdPageUp)
        Me.Controls.Add(Me.cmdHome)
        Me.Controls.Add(Me.cmdInsert)
        Me.Controls.Add(Me.cmdPageDown)
        Me.Controls.Add(Me.cmdEnd)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdUp)
        Me.Controls.Add(Me.cmdRight)
        Me.Controls.Add(Me.cmdDown)
        Me.Controls.Add(Me.cmdLeft)
        Me.Controls.Add(Me.cmdEnter)
        Me.Controls.Add(Me.cmdBackspace)
        Me.Controls.Add(Me.cmdPlus)
        Me.Controls.Add(Me.cmdMinus)
        Me.Controls.Add(Me.cmd0)
        Me.Controls.Add(Me.cmd9)
        Me.Controls.Add(Me.cmd8)
        Me.Controls.Add(Me.cmd7)
        Me.Controls.Add(Me.cmd6)
        Me.Controls.Add(Me.cmd5)
        Me.Controls.Add(Me.cmd4)
        Me.Controls.Add(Me.cmd3)
        Me.Controls.Add(Me.cmd2)
        Me.Controls.Add(Me.cmd1)
        Me.Controls.Add(Me.cmdCommand)
        Me.Controls.Add(Me.cmdTab)
        Me.Controls.Add(Me.cmdBracketClose)
        Me.Controls.Add(Me.cmdBracketOpen)
        Me.Controls.Add(Me.cmdP)
        Me.Controls.Add(Me.cmdO)
        Me.Controls.Add(Me.cmdI)
        Me.Controls.Add(Me.cmdU)
        Me.Controls.Add(Me.cmdY)
        Me.Controls.Add(Me.cmdT)
        Me.Controls.Add(Me.cmdR)
        Me.Controls.Add(Me.cmdE)
        Me.Controls.Add(Me.cmdW)
        Me.Controls.Add(Me.cmdQ)
        Me.Controls.Add(Me.cmdHash)
        Me.Controls.Add(Me.cmdTilde)
        Me.Controls.Add(Me.cmdSemicolon)
        Me.Controls.Add(Me.cmdL)
        Me.Controls.Add(Me.cmdK)
        Me.Controls.Add(Me.cmdH)
        Me.Controls.Add(Me.cmdJ)
        Me.Controls.Add(Me.cmdF)
        Me.Controls.Add(Me.cmdD)
        Me.Controls.Add(Me.cmdS)
        Me.Controls.Add(Me.cmdA)
        Me.Controls.Add(Me.chkCaps)
        Me.Controls.Add(Me.cmdWindows)
        Me.Controls.Add(Me.cmdPipe)
        Me.Controls.Add(Me.cmdQuestion)
        Me.Controls.Add(Me.cmdPeriod)
        Me.Controls.Add(Me.cmdComma)
        Me.Controls.Add(Me.cmdM)
        Me.Controls.Add(Me.cmdN)
        Me.Controls.Add(Me.cmdB)
        Me.Controls.Add(Me.cmdV)
        Me.Controls.Add(Me.cmdC)
        Me.Controls.Add(Me.cmdX)
        Me.Controls.Add(Me.cmdZ)
        Me.Controls.Add(Me.cmdSpace)
        Me.Controls.Add(Me.chkControlR)
        Me.Controls.Add(Me.chkShiftR)
        Me.Controls.Add(Me.chkAlt)
        Me.Controls.Add(Me.chkControlL)
        Me.Controls.Add(Me.chkShiftL)
        Me.Controls.Add(Me.cmdG)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKeySelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Key Selector"
        CType(Me.panShift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panHighlight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
