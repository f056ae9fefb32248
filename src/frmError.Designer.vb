Partial Class frmError
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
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
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
#End Region 
	Friend WithEvents txtMessage As System.Windows.Forms.Label
	Friend WithEvents txtClose As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
	Friend WithEvents lblSorry As System.Windows.Forms.Label
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblSorry = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.Label()
        Me.txtClose = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.SuspendLayout()
        '
        'lblSorry
        '
        Me.lblSorry.BackColor = System.Drawing.Color.LightCoral
        Me.lblSorry.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSorry.Location = New System.Drawing.Point(8, 8)
        Me.lblSorry.Name = "lblSorry"
        Me.lblSorry.Size = New System.Drawing.Size(288, 48)
        Me.lblSorry.TabIndex = 0
        Me.lblSorry.Text = "We're very sorry, but an error has occurred"
        Me.lblSorry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblSorry, "Sorry")
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.Color.LightCoral
        Me.txtMessage.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(8, 64)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(400, 112)
        Me.txtMessage.TabIndex = 1
        Me.txtMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.txtMessage, "Error message")
        '
        'txtClose
        '
        Me.txtClose.BackColor = System.Drawing.Color.LightCoral
        Me.txtClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClose.Location = New System.Drawing.Point(8, 184)
        Me.txtClose.Name = "txtClose"
        Me.txtClose.Size = New System.Drawing.Size(248, 32)
        Me.txtClose.TabIndex = 2
        Me.txtClose.Text = "Sorry, the application cannot continue"
        Me.txtClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.txtClose, "Application information")
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.LightCoral
        Me.cmdClose.Location = New System.Drawing.Point(264, 184)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(144, 32)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.cmdClose, "Close the application")
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.Color.LightCoral
        Me.cmdHelp.Location = New System.Drawing.Point(304, 8)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(104, 48)
        Me.cmdHelp.TabIndex = 4
        Me.cmdHelp.Text = "Explain this error message"
        Me.ToolTip1.SetToolTip(Me.cmdHelp, "Show help on this specific error message")
        '
        'frmError
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(416, 224)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtClose)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.lblSorry)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmError"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error:"
        Me.ResumeLayout(False)

    End Sub
End Class
