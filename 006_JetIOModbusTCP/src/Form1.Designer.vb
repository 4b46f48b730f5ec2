<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
				Static fTerminateCalled As Boolean
                If fTerminateCalled = False Then
                    Form_Terminate_Renamed()
                    fTerminateCalled = True
                End If
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        MyBase.Dispose(Disposing)
	End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents IPAddress As System.Windows.Forms.TextBox
    Public WithEvents txtTimeOut As System.Windows.Forms.TextBox
    Public WithEvents txtRetry As System.Windows.Forms.TextBox
    Public WithEvents cmdOpen As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdRead As System.Windows.Forms.Button
    Public WithEvents txtCmd As System.Windows.Forms.ComboBox
    Public WithEvents cmdWrite As System.Windows.Forms.Button
    Public WithEvents Offset As System.Windows.Forms.TextBox
    Public WithEvents txtResponse As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip((Me.components))
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.IPAddress = New System.Windows.Forms.TextBox
        Me.txtTimeOut = New System.Windows.Forms.TextBox
        Me.txtRetry = New System.Windows.Forms.TextBox
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.cmdRead = New System.Windows.Forms.Button
        Me.txtCmd = New System.Windows.Forms.ComboBox
        Me.cmdWrite = New System.Windows.Forms.Button
        Me.Offset = New System.Windows.Forms.TextBox
        Me.txtResponse = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.IPAddress)
        Me.Frame1.Controls.Add(Me.txtTimeOut)
        Me.Frame1.Controls.Add(Me.txtRetry)
        Me.Frame1.Controls.Add(Me.cmdOpen)
        Me.Frame1.Controls.Add(Me.cmdClose)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(185, 161)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Device Information"
        '
        'IPAddress
        '
        Me.IPAddress.AcceptsReturn = True
        Me.IPAddress.BackColor = System.Drawing.SystemColors.Window
        Me.IPAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.IPAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IPAddress.Location = New System.Drawing.Point(80, 24)
        Me.IPAddress.MaxLength = 0
        Me.IPAddress.Name = "IPAddress"
        Me.IPAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IPAddress.Size = New System.Drawing.Size(89, 19)
        Me.IPAddress.TabIndex = 12
        Me.IPAddress.Text = "192.168.10.50"
        '
        'txtTimeOut
        '
        Me.txtTimeOut.AcceptsReturn = True
        Me.txtTimeOut.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeOut.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeOut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeOut.Location = New System.Drawing.Point(88, 56)
        Me.txtTimeOut.MaxLength = 0
        Me.txtTimeOut.Name = "txtTimeOut"
        Me.txtTimeOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeOut.Size = New System.Drawing.Size(65, 19)
        Me.txtTimeOut.TabIndex = 8
        Me.txtTimeOut.Text = "200"
        '
        'txtRetry
        '
        Me.txtRetry.AcceptsReturn = True
        Me.txtRetry.BackColor = System.Drawing.SystemColors.Window
        Me.txtRetry.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRetry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRetry.Location = New System.Drawing.Point(88, 80)
        Me.txtRetry.MaxLength = 0
        Me.txtRetry.Name = "txtRetry"
        Me.txtRetry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRetry.Size = New System.Drawing.Size(65, 19)
        Me.txtRetry.TabIndex = 7
        Me.txtRetry.Text = "2"
        '
        'cmdOpen
        '
        Me.cmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpen.Location = New System.Drawing.Point(16, 112)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpen.Size = New System.Drawing.Size(65, 25)
        Me.cmdOpen.TabIndex = 6
        Me.cmdOpen.Text = "Open"
        Me.cmdOpen.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Enabled = False
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(104, 112)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(73, 25)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(57, 17)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "IP Address"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(73, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Time Out (ms)"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(65, 17)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Retry Count"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmdRead)
        Me.Frame2.Controls.Add(Me.txtCmd)
        Me.Frame2.Controls.Add(Me.cmdWrite)
        Me.Frame2.Controls.Add(Me.Offset)
        Me.Frame2.Controls.Add(Me.txtResponse)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(208, 8)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(265, 161)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Command Terminal"
        '
        'cmdRead
        '
        Me.cmdRead.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.Enabled = False
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(176, 120)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(57, 25)
        Me.cmdRead.TabIndex = 17
        Me.cmdRead.Text = "Read"
        Me.cmdRead.UseVisualStyleBackColor = False
        '
        'txtCmd
        '
        Me.txtCmd.BackColor = System.Drawing.SystemColors.Window
        Me.txtCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtCmd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCmd.Enabled = False
        Me.txtCmd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCmd.Items.AddRange(New Object() {"01 COIL STATUS", "02 INPUT STATUS", "03 HOLDING REGISTER", "04 INPUT REGISTER"})
        Me.txtCmd.Location = New System.Drawing.Point(72, 24)
        Me.txtCmd.Name = "txtCmd"
        Me.txtCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCmd.Size = New System.Drawing.Size(185, 20)
        Me.txtCmd.TabIndex = 16
        '
        'cmdWrite
        '
        Me.cmdWrite.BackColor = System.Drawing.SystemColors.Control
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.Enabled = False
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(88, 120)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(65, 25)
        Me.cmdWrite.TabIndex = 15
        Me.cmdWrite.Text = "Write"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'Offset
        '
        Me.Offset.AcceptsReturn = True
        Me.Offset.BackColor = System.Drawing.SystemColors.Window
        Me.Offset.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Offset.Enabled = False
        Me.Offset.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Offset.Location = New System.Drawing.Point(72, 52)
        Me.Offset.MaxLength = 0
        Me.Offset.Name = "Offset"
        Me.Offset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Offset.Size = New System.Drawing.Size(185, 19)
        Me.Offset.TabIndex = 14
        Me.Offset.Text = "1"
        '
        'txtResponse
        '
        Me.txtResponse.AcceptsReturn = True
        Me.txtResponse.BackColor = System.Drawing.SystemColors.Window
        Me.txtResponse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResponse.Enabled = False
        Me.txtResponse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResponse.Location = New System.Drawing.Point(72, 80)
        Me.txtResponse.MaxLength = 0
        Me.txtResponse.Name = "txtResponse"
        Me.txtResponse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResponse.Size = New System.Drawing.Size(185, 19)
        Me.txtResponse.TabIndex = 3
        Me.txtResponse.Text = "1"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(57, 25)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Offset"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(49, 17)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Value"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(49, 17)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Command"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(484, 189)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JetIO Modbus/TCP"
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
