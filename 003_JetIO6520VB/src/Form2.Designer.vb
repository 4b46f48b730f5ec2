<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents txtAO3 As System.Windows.Forms.TextBox
	Public WithEvents cmdSetPower3 As System.Windows.Forms.Button
    Public WithEvents cmdSetAO3 As System.Windows.Forms.Button
    Public WithEvents txtSetAO3 As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents txtAO2 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetPower2 As System.Windows.Forms.Button
    Public WithEvents cmdSetAO2 As System.Windows.Forms.Button
    Public WithEvents txtSetAO2 As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents txtAO1 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetPower1 As System.Windows.Forms.Button
    Public WithEvents cmdSetAO1 As System.Windows.Forms.Button
    Public WithEvents txtSetAO1 As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents txtSetAO0 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetAO0 As System.Windows.Forms.Button
    Public WithEvents cmdSetPower0 As System.Windows.Forms.Button
    Public WithEvents txtAO0 As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmbOutputRange0 As System.Windows.Forms.ComboBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents cmoSlewRate As System.Windows.Forms.ComboBox
    Public WithEvents cmdWUpdate As System.Windows.Forms.Button
    Public WithEvents chkWatchDog As System.Windows.Forms.CheckBox
    Public WithEvents txtWdTimer As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents txtTimer As System.Windows.Forms.GroupBox
    Public WithEvents cmdUpdate As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdOpen As System.Windows.Forms.Button
    Public WithEvents txtModulName As System.Windows.Forms.TextBox
    Public WithEvents txtFirVer As System.Windows.Forms.TextBox
    Public WithEvents txtID As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.txtAO3 = New System.Windows.Forms.TextBox
        Me.cmdSetPower3 = New System.Windows.Forms.Button
        Me.cmdSetAO3 = New System.Windows.Forms.Button
        Me.txtSetAO3 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.txtAO2 = New System.Windows.Forms.TextBox
        Me.cmdSetPower2 = New System.Windows.Forms.Button
        Me.cmdSetAO2 = New System.Windows.Forms.Button
        Me.txtSetAO2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.txtAO1 = New System.Windows.Forms.TextBox
        Me.cmdSetPower1 = New System.Windows.Forms.Button
        Me.cmdSetAO1 = New System.Windows.Forms.Button
        Me.txtSetAO1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.txtSetAO0 = New System.Windows.Forms.TextBox
        Me.cmdSetAO0 = New System.Windows.Forms.Button
        Me.cmdSetPower0 = New System.Windows.Forms.Button
        Me.txtAO0 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cmbOutputRange0 = New System.Windows.Forms.ComboBox
        Me.cmoSlewRate = New System.Windows.Forms.ComboBox
        Me.txtTimer = New System.Windows.Forms.GroupBox
        Me.cmdWUpdate = New System.Windows.Forms.Button
        Me.chkWatchDog = New System.Windows.Forms.CheckBox
        Me.txtWdTimer = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.txtModulName = New System.Windows.Forms.TextBox
        Me.txtFirVer = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame2.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.txtTimer.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Frame6)
        Me.Frame2.Controls.Add(Me.Frame5)
        Me.Frame2.Controls.Add(Me.Frame4)
        Me.Frame2.Controls.Add(Me.Frame3)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(0, 184)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(507, 201)
        Me.Frame2.TabIndex = 17
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "JetIO6520 Module Function"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.txtAO3)
        Me.Frame6.Controls.Add(Me.cmdSetPower3)
        Me.Frame6.Controls.Add(Me.cmdSetAO3)
        Me.Frame6.Controls.Add(Me.txtSetAO3)
        Me.Frame6.Controls.Add(Me.Label16)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(256, 104)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(245, 81)
        Me.Frame6.TabIndex = 36
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "channel 3"
        '
        'txtAO3
        '
        Me.txtAO3.AcceptsReturn = True
        Me.txtAO3.BackColor = System.Drawing.SystemColors.Window
        Me.txtAO3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAO3.Enabled = False
        Me.txtAO3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAO3.Location = New System.Drawing.Point(64, 48)
        Me.txtAO3.MaxLength = 0
        Me.txtAO3.Name = "txtAO3"
        Me.txtAO3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAO3.Size = New System.Drawing.Size(57, 22)
        Me.txtAO3.TabIndex = 40
        Me.txtAO3.Text = " "
        '
        'cmdSetPower3
        '
        Me.cmdSetPower3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetPower3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetPower3.Enabled = False
        Me.cmdSetPower3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetPower3.Location = New System.Drawing.Point(152, 48)
        Me.cmdSetPower3.Name = "cmdSetPower3"
        Me.cmdSetPower3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetPower3.Size = New System.Drawing.Size(57, 25)
        Me.cmdSetPower3.TabIndex = 39
        Me.cmdSetPower3.Text = "SetPower"
        Me.cmdSetPower3.UseVisualStyleBackColor = False
        '
        'cmdSetAO3
        '
        Me.cmdSetAO3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetAO3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetAO3.Enabled = False
        Me.cmdSetAO3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetAO3.Location = New System.Drawing.Point(152, 16)
        Me.cmdSetAO3.Name = "cmdSetAO3"
        Me.cmdSetAO3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetAO3.Size = New System.Drawing.Size(57, 25)
        Me.cmdSetAO3.TabIndex = 38
        Me.cmdSetAO3.Text = "SetAO"
        Me.cmdSetAO3.UseVisualStyleBackColor = False
        '
        'txtSetAO3
        '
        Me.txtSetAO3.AcceptsReturn = True
        Me.txtSetAO3.BackColor = System.Drawing.SystemColors.Window
        Me.txtSetAO3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSetAO3.Enabled = False
        Me.txtSetAO3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSetAO3.Location = New System.Drawing.Point(64, 16)
        Me.txtSetAO3.MaxLength = 0
        Me.txtSetAO3.Name = "txtSetAO3"
        Me.txtSetAO3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSetAO3.Size = New System.Drawing.Size(57, 22)
        Me.txtSetAO3.TabIndex = 37
        Me.txtSetAO3.Text = " "
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(49, 17)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "AO Value"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.txtAO2)
        Me.Frame5.Controls.Add(Me.cmdSetPower2)
        Me.Frame5.Controls.Add(Me.cmdSetAO2)
        Me.Frame5.Controls.Add(Me.txtSetAO2)
        Me.Frame5.Controls.Add(Me.Label14)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(256, 16)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(245, 89)
        Me.Frame5.TabIndex = 30
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "channel 2"
        '
        'txtAO2
        '
        Me.txtAO2.AcceptsReturn = True
        Me.txtAO2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAO2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAO2.Enabled = False
        Me.txtAO2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAO2.Location = New System.Drawing.Point(66, 48)
        Me.txtAO2.MaxLength = 0
        Me.txtAO2.Name = "txtAO2"
        Me.txtAO2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAO2.Size = New System.Drawing.Size(57, 22)
        Me.txtAO2.TabIndex = 34
        Me.txtAO2.Text = " "
        '
        'cmdSetPower2
        '
        Me.cmdSetPower2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetPower2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetPower2.Enabled = False
        Me.cmdSetPower2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetPower2.Location = New System.Drawing.Point(152, 48)
        Me.cmdSetPower2.Name = "cmdSetPower2"
        Me.cmdSetPower2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetPower2.Size = New System.Drawing.Size(57, 25)
        Me.cmdSetPower2.TabIndex = 33
        Me.cmdSetPower2.Text = "SetPower"
        Me.cmdSetPower2.UseVisualStyleBackColor = False
        '
        'cmdSetAO2
        '
        Me.cmdSetAO2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetAO2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetAO2.Enabled = False
        Me.cmdSetAO2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetAO2.Location = New System.Drawing.Point(152, 16)
        Me.cmdSetAO2.Name = "cmdSetAO2"
        Me.cmdSetAO2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetAO2.Size = New System.Drawing.Size(57, 25)
        Me.cmdSetAO2.TabIndex = 32
        Me.cmdSetAO2.Text = "SetAO"
        Me.cmdSetAO2.UseVisualStyleBackColor = False
        '
        'txtSetAO2
        '
        Me.txtSetAO2.AcceptsReturn = True
        Me.txtSetAO2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSetAO2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSetAO2.Enabled = False
        Me.txtSetAO2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSetAO2.Location = New System.Drawing.Point(66, 16)
        Me.txtSetAO2.MaxLength = 0
        Me.txtSetAO2.Name = "txtSetAO2"
        Me.txtSetAO2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSetAO2.Size = New System.Drawing.Size(57, 22)
        Me.txtSetAO2.TabIndex = 31
        Me.txtSetAO2.Text = " "
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(49, 17)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "AO Value"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.txtAO1)
        Me.Frame4.Controls.Add(Me.cmdSetPower1)
        Me.Frame4.Controls.Add(Me.cmdSetAO1)
        Me.Frame4.Controls.Add(Me.txtSetAO1)
        Me.Frame4.Controls.Add(Me.Label12)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(5, 104)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(245, 81)
        Me.Frame4.TabIndex = 24
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "channel 1"
        '
        'txtAO1
        '
        Me.txtAO1.AcceptsReturn = True
        Me.txtAO1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAO1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAO1.Enabled = False
        Me.txtAO1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAO1.Location = New System.Drawing.Point(74, 48)
        Me.txtAO1.MaxLength = 0
        Me.txtAO1.Name = "txtAO1"
        Me.txtAO1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAO1.Size = New System.Drawing.Size(57, 22)
        Me.txtAO1.TabIndex = 28
        Me.txtAO1.Text = " "
        '
        'cmdSetPower1
        '
        Me.cmdSetPower1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetPower1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetPower1.Enabled = False
        Me.cmdSetPower1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetPower1.Location = New System.Drawing.Point(160, 48)
        Me.cmdSetPower1.Name = "cmdSetPower1"
        Me.cmdSetPower1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetPower1.Size = New System.Drawing.Size(57, 25)
        Me.cmdSetPower1.TabIndex = 27
        Me.cmdSetPower1.Text = "SetPower"
        Me.cmdSetPower1.UseVisualStyleBackColor = False
        '
        'cmdSetAO1
        '
        Me.cmdSetAO1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetAO1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetAO1.Enabled = False
        Me.cmdSetAO1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetAO1.Location = New System.Drawing.Point(160, 16)
        Me.cmdSetAO1.Name = "cmdSetAO1"
        Me.cmdSetAO1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetAO1.Size = New System.Drawing.Size(57, 25)
        Me.cmdSetAO1.TabIndex = 26
        Me.cmdSetAO1.Text = "SetAO"
        Me.cmdSetAO1.UseVisualStyleBackColor = False
        '
        'txtSetAO1
        '
        Me.txtSetAO1.AcceptsReturn = True
        Me.txtSetAO1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSetAO1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSetAO1.Enabled = False
        Me.txtSetAO1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSetAO1.Location = New System.Drawing.Point(74, 16)
        Me.txtSetAO1.MaxLength = 0
        Me.txtSetAO1.Name = "txtSetAO1"
        Me.txtSetAO1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSetAO1.Size = New System.Drawing.Size(57, 22)
        Me.txtSetAO1.TabIndex = 25
        Me.txtSetAO1.Text = " "
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(49, 17)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "AO Value"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txtSetAO0)
        Me.Frame3.Controls.Add(Me.cmdSetAO0)
        Me.Frame3.Controls.Add(Me.cmdSetPower0)
        Me.Frame3.Controls.Add(Me.txtAO0)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 16)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(245, 89)
        Me.Frame3.TabIndex = 18
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "channel 0"
        '
        'txtSetAO0
        '
        Me.txtSetAO0.AcceptsReturn = True
        Me.txtSetAO0.BackColor = System.Drawing.SystemColors.Window
        Me.txtSetAO0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSetAO0.Enabled = False
        Me.txtSetAO0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSetAO0.Location = New System.Drawing.Point(64, 16)
        Me.txtSetAO0.MaxLength = 0
        Me.txtSetAO0.Name = "txtSetAO0"
        Me.txtSetAO0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSetAO0.Size = New System.Drawing.Size(57, 22)
        Me.txtSetAO0.TabIndex = 22
        Me.txtSetAO0.Text = " "
        '
        'cmdSetAO0
        '
        Me.cmdSetAO0.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetAO0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetAO0.Enabled = False
        Me.cmdSetAO0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetAO0.Location = New System.Drawing.Point(160, 16)
        Me.cmdSetAO0.Name = "cmdSetAO0"
        Me.cmdSetAO0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetAO0.Size = New System.Drawing.Size(57, 25)
        Me.cmdSetAO0.TabIndex = 21
        Me.cmdSetAO0.Text = "SetAO"
        Me.cmdSetAO0.UseVisualStyleBackColor = False
        '
        'cmdSetPower0
        '
        Me.cmdSetPower0.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetPower0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetPower0.Enabled = False
        Me.cmdSetPower0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetPower0.Location = New System.Drawing.Point(160, 48)
        Me.cmdSetPower0.Name = "cmdSetPower0"
        Me.cmdSetPower0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetPower0.Size = New System.Drawing.Size(59, 25)
        Me.cmdSetPower0.TabIndex = 20
        Me.cmdSetPower0.Text = "SetPower"
        Me.cmdSetPower0.UseVisualStyleBackColor = False
        '
        'txtAO0
        '
        Me.txtAO0.AcceptsReturn = True
        Me.txtAO0.BackColor = System.Drawing.SystemColors.Window
        Me.txtAO0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAO0.Enabled = False
        Me.txtAO0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAO0.Location = New System.Drawing.Point(64, 48)
        Me.txtAO0.MaxLength = 0
        Me.txtAO0.Name = "txtAO0"
        Me.txtAO0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAO0.Size = New System.Drawing.Size(57, 22)
        Me.txtAO0.TabIndex = 19
        Me.txtAO0.Text = " "
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(49, 17)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "AO Value"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmbOutputRange0)
        Me.Frame1.Controls.Add(Me.cmoSlewRate)
        Me.Frame1.Controls.Add(Me.txtTimer)
        Me.Frame1.Controls.Add(Me.cmdUpdate)
        Me.Frame1.Controls.Add(Me.cmdClose)
        Me.Frame1.Controls.Add(Me.cmdOpen)
        Me.Frame1.Controls.Add(Me.txtModulName)
        Me.Frame1.Controls.Add(Me.txtFirVer)
        Me.Frame1.Controls.Add(Me.txtID)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(0, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(505, 169)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "JetIO System Function"
        '
        'cmbOutputRange0
        '
        Me.cmbOutputRange0.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOutputRange0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOutputRange0.Enabled = False
        Me.cmbOutputRange0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOutputRange0.Items.AddRange(New Object() {"0~+10V", "+/-10V", "0~20mA"})
        Me.cmbOutputRange0.Location = New System.Drawing.Point(80, 128)
        Me.cmbOutputRange0.Name = "cmbOutputRange0"
        Me.cmbOutputRange0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOutputRange0.Size = New System.Drawing.Size(153, 20)
        Me.cmbOutputRange0.TabIndex = 43
        '
        'cmoSlewRate
        '
        Me.cmoSlewRate.BackColor = System.Drawing.SystemColors.Window
        Me.cmoSlewRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmoSlewRate.Enabled = False
        Me.cmoSlewRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmoSlewRate.Location = New System.Drawing.Point(80, 100)
        Me.cmoSlewRate.Name = "cmoSlewRate"
        Me.cmoSlewRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmoSlewRate.Size = New System.Drawing.Size(153, 20)
        Me.cmoSlewRate.TabIndex = 15
        Me.cmoSlewRate.Text = " "
        '
        'txtTimer
        '
        Me.txtTimer.BackColor = System.Drawing.SystemColors.Control
        Me.txtTimer.Controls.Add(Me.cmdWUpdate)
        Me.txtTimer.Controls.Add(Me.chkWatchDog)
        Me.txtTimer.Controls.Add(Me.txtWdTimer)
        Me.txtTimer.Controls.Add(Me.Label8)
        Me.txtTimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTimer.Location = New System.Drawing.Point(328, 16)
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimer.Size = New System.Drawing.Size(169, 145)
        Me.txtTimer.TabIndex = 10
        Me.txtTimer.TabStop = False
        Me.txtTimer.Text = "Watch dog"
        '
        'cmdWUpdate
        '
        Me.cmdWUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdWUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWUpdate.Location = New System.Drawing.Point(8, 104)
        Me.cmdWUpdate.Name = "cmdWUpdate"
        Me.cmdWUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWUpdate.Size = New System.Drawing.Size(153, 25)
        Me.cmdWUpdate.TabIndex = 14
        Me.cmdWUpdate.Text = "Update"
        Me.cmdWUpdate.UseVisualStyleBackColor = False
        '
        'chkWatchDog
        '
        Me.chkWatchDog.BackColor = System.Drawing.SystemColors.Control
        Me.chkWatchDog.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWatchDog.Enabled = False
        Me.chkWatchDog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWatchDog.Location = New System.Drawing.Point(8, 16)
        Me.chkWatchDog.Name = "chkWatchDog"
        Me.chkWatchDog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWatchDog.Size = New System.Drawing.Size(121, 25)
        Me.chkWatchDog.TabIndex = 13
        Me.chkWatchDog.Text = "Watch dog"
        Me.chkWatchDog.UseVisualStyleBackColor = False
        '
        'txtWdTimer
        '
        Me.txtWdTimer.AcceptsReturn = True
        Me.txtWdTimer.BackColor = System.Drawing.SystemColors.Window
        Me.txtWdTimer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWdTimer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWdTimer.Location = New System.Drawing.Point(8, 72)
        Me.txtWdTimer.MaxLength = 0
        Me.txtWdTimer.Name = "txtWdTimer"
        Me.txtWdTimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWdTimer.Size = New System.Drawing.Size(153, 22)
        Me.txtWdTimer.TabIndex = 12
        Me.txtWdTimer.Text = " "
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(121, 25)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Watch dog Timer"
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUpdate.Location = New System.Drawing.Point(240, 101)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpdate.Size = New System.Drawing.Size(65, 19)
        Me.cmdUpdate.TabIndex = 9
        Me.cmdUpdate.Text = "Update"
        Me.cmdUpdate.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Enabled = False
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(240, 48)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 19)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdOpen
        '
        Me.cmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpen.Location = New System.Drawing.Point(240, 24)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpen.Size = New System.Drawing.Size(65, 19)
        Me.cmdOpen.TabIndex = 7
        Me.cmdOpen.Text = "Open"
        Me.cmdOpen.UseVisualStyleBackColor = False
        '
        'txtModulName
        '
        Me.txtModulName.AcceptsReturn = True
        Me.txtModulName.BackColor = System.Drawing.SystemColors.Window
        Me.txtModulName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtModulName.Enabled = False
        Me.txtModulName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtModulName.Location = New System.Drawing.Point(80, 50)
        Me.txtModulName.MaxLength = 0
        Me.txtModulName.Name = "txtModulName"
        Me.txtModulName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtModulName.Size = New System.Drawing.Size(153, 22)
        Me.txtModulName.TabIndex = 6
        Me.txtModulName.Text = " "
        '
        'txtFirVer
        '
        Me.txtFirVer.AcceptsReturn = True
        Me.txtFirVer.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirVer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirVer.Enabled = False
        Me.txtFirVer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirVer.Location = New System.Drawing.Point(80, 72)
        Me.txtFirVer.MaxLength = 0
        Me.txtFirVer.Name = "txtFirVer"
        Me.txtFirVer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirVer.Size = New System.Drawing.Size(153, 22)
        Me.txtFirVer.TabIndex = 4
        Me.txtFirVer.Text = " "
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = True
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(80, 24)
        Me.txtID.MaxLength = 0
        Me.txtID.Multiline = True
        Me.txtID.Name = "txtID"
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID.Size = New System.Drawing.Size(153, 19)
        Me.txtID.TabIndex = 3
        Me.txtID.Text = "192.168.10.3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(97, 25)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "OutputRange"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(65, 17)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Slew Rate"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(81, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Modul Name"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(81, 17)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Firmware Ver."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ID"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(515, 396)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "JetIO6520 VB"
        Me.Frame2.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.txtTimer.ResumeLayout(False)
        Me.txtTimer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
