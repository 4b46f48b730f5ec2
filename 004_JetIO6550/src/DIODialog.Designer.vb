Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class DIODialog
#Region "Windows Form Designer generated code "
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
    Public WithEvents TimerDI As System.Windows.Forms.Timer
    Public WithEvents CheckDO6 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDO7 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI13 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI9 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI10 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI11 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI12 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI8 As System.Windows.Forms.CheckBox
    Public WithEvents cmdSetPowerOn As System.Windows.Forms.Button
    Public WithEvents cmdSetSafety As System.Windows.Forms.Button
    Public WithEvents CheckDI0 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDO5 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDO4 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDO3 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDO2 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDO1 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDO0 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI7 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI6 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI5 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI4 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI3 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI2 As System.Windows.Forms.CheckBox
    Public WithEvents CheckDI1 As System.Windows.Forms.CheckBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmdWUpdate As System.Windows.Forms.Button
    Public WithEvents chkWatchDog As System.Windows.Forms.CheckBox
    Public WithEvents txtWdTimer As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents txtTimer As System.Windows.Forms.GroupBox
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdOpen As System.Windows.Forms.Button
    Public WithEvents txtModulName As System.Windows.Forms.TextBox
    Public WithEvents txtFirVer As System.Windows.Forms.TextBox
    Public WithEvents txtID As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DIODialog))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.TimerDI = New System.Windows.Forms.Timer(components)
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.CheckDO6 = New System.Windows.Forms.CheckBox
        Me.CheckDO7 = New System.Windows.Forms.CheckBox
        Me.CheckDI13 = New System.Windows.Forms.CheckBox
        Me.CheckDI9 = New System.Windows.Forms.CheckBox
        Me.CheckDI10 = New System.Windows.Forms.CheckBox
        Me.CheckDI11 = New System.Windows.Forms.CheckBox
        Me.CheckDI12 = New System.Windows.Forms.CheckBox
        Me.CheckDI8 = New System.Windows.Forms.CheckBox
        Me.cmdSetPowerOn = New System.Windows.Forms.Button
        Me.cmdSetSafety = New System.Windows.Forms.Button
        Me.CheckDI0 = New System.Windows.Forms.CheckBox
        Me.CheckDO5 = New System.Windows.Forms.CheckBox
        Me.CheckDO4 = New System.Windows.Forms.CheckBox
        Me.CheckDO3 = New System.Windows.Forms.CheckBox
        Me.CheckDO2 = New System.Windows.Forms.CheckBox
        Me.CheckDO1 = New System.Windows.Forms.CheckBox
        Me.CheckDO0 = New System.Windows.Forms.CheckBox
        Me.CheckDI7 = New System.Windows.Forms.CheckBox
        Me.CheckDI6 = New System.Windows.Forms.CheckBox
        Me.CheckDI5 = New System.Windows.Forms.CheckBox
        Me.CheckDI4 = New System.Windows.Forms.CheckBox
        Me.CheckDI3 = New System.Windows.Forms.CheckBox
        Me.CheckDI2 = New System.Windows.Forms.CheckBox
        Me.CheckDI1 = New System.Windows.Forms.CheckBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtTimer = New System.Windows.Forms.GroupBox
        Me.cmdWUpdate = New System.Windows.Forms.Button
        Me.chkWatchDog = New System.Windows.Forms.CheckBox
        Me.txtWdTimer = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.txtModulName = New System.Windows.Forms.TextBox
        Me.txtFirVer = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.txtTimer.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'TimerDI
        '
        Me.TimerDI.Enabled = False
        Me.TimerDI.Interval = 1000
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.CheckDO6)
        Me.Frame2.Controls.Add(Me.CheckDO7)
        Me.Frame2.Controls.Add(Me.CheckDI13)
        Me.Frame2.Controls.Add(Me.CheckDI9)
        Me.Frame2.Controls.Add(Me.CheckDI10)
        Me.Frame2.Controls.Add(Me.CheckDI11)
        Me.Frame2.Controls.Add(Me.CheckDI12)
        Me.Frame2.Controls.Add(Me.CheckDI8)
        Me.Frame2.Controls.Add(Me.cmdSetPowerOn)
        Me.Frame2.Controls.Add(Me.cmdSetSafety)
        Me.Frame2.Controls.Add(Me.CheckDI0)
        Me.Frame2.Controls.Add(Me.CheckDO5)
        Me.Frame2.Controls.Add(Me.CheckDO4)
        Me.Frame2.Controls.Add(Me.CheckDO3)
        Me.Frame2.Controls.Add(Me.CheckDO2)
        Me.Frame2.Controls.Add(Me.CheckDO1)
        Me.Frame2.Controls.Add(Me.CheckDO0)
        Me.Frame2.Controls.Add(Me.CheckDI7)
        Me.Frame2.Controls.Add(Me.CheckDI6)
        Me.Frame2.Controls.Add(Me.CheckDI5)
        Me.Frame2.Controls.Add(Me.CheckDI4)
        Me.Frame2.Controls.Add(Me.CheckDI3)
        Me.Frame2.Controls.Add(Me.CheckDI2)
        Me.Frame2.Controls.Add(Me.CheckDI1)
        Me.Frame2.Text = "DIO Function"
        Me.Frame2.Size = New System.Drawing.Size(505, 185)
        Me.Frame2.Location = New System.Drawing.Point(4, 168)
        Me.Frame2.TabIndex = 14
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Enabled = True
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Visible = True
        Me.Frame2.Name = "Frame2"
        '
        'CheckDO6
        '
        Me.CheckDO6.Text = "DO6"
        Me.CheckDO6.Enabled = False
        Me.CheckDO6.Size = New System.Drawing.Size(49, 25)
        Me.CheckDO6.Location = New System.Drawing.Point(78, 88)
        Me.CheckDO6.TabIndex = 38
        Me.CheckDO6.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDO6.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDO6.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDO6.CausesValidation = True
        Me.CheckDO6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDO6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDO6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDO6.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDO6.TabStop = True
        Me.CheckDO6.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDO6.Visible = True
        Me.CheckDO6.Name = "CheckDO6"
        '
        'CheckDO7
        '
        Me.CheckDO7.Text = "DO7"
        Me.CheckDO7.Enabled = False
        Me.CheckDO7.Size = New System.Drawing.Size(49, 25)
        Me.CheckDO7.Location = New System.Drawing.Point(16, 88)
        Me.CheckDO7.TabIndex = 37
        Me.CheckDO7.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDO7.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDO7.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDO7.CausesValidation = True
        Me.CheckDO7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDO7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDO7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDO7.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDO7.TabStop = True
        Me.CheckDO7.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDO7.Visible = True
        Me.CheckDO7.Name = "CheckDO7"
        '
        'CheckDI13
        '
        Me.CheckDI13.Text = "DI13"
        Me.CheckDI13.Enabled = False
        Me.CheckDI13.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI13.Location = New System.Drawing.Point(140, 56)
        Me.CheckDI13.TabIndex = 36
        Me.CheckDI13.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI13.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI13.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI13.CausesValidation = True
        Me.CheckDI13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI13.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI13.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI13.TabStop = True
        Me.CheckDI13.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI13.Visible = True
        Me.CheckDI13.Name = "CheckDI13"
        '
        'CheckDI9
        '
        Me.CheckDI9.Text = "DI9"
        Me.CheckDI9.Enabled = False
        Me.CheckDI9.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI9.Location = New System.Drawing.Point(386, 56)
        Me.CheckDI9.TabIndex = 35
        Me.CheckDI9.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI9.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI9.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI9.CausesValidation = True
        Me.CheckDI9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI9.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI9.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI9.TabStop = True
        Me.CheckDI9.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI9.Visible = True
        Me.CheckDI9.Name = "CheckDI9"
        '
        'CheckDI10
        '
        Me.CheckDI10.Text = "DI10"
        Me.CheckDI10.Enabled = False
        Me.CheckDI10.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI10.Location = New System.Drawing.Point(325, 56)
        Me.CheckDI10.TabIndex = 34
        Me.CheckDI10.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI10.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI10.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI10.CausesValidation = True
        Me.CheckDI10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI10.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI10.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI10.TabStop = True
        Me.CheckDI10.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI10.Visible = True
        Me.CheckDI10.Name = "CheckDI10"
        '
        'CheckDI11
        '
        Me.CheckDI11.Text = "DI11"
        Me.CheckDI11.Enabled = False
        Me.CheckDI11.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI11.Location = New System.Drawing.Point(263, 56)
        Me.CheckDI11.TabIndex = 33
        Me.CheckDI11.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI11.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI11.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI11.CausesValidation = True
        Me.CheckDI11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI11.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI11.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI11.TabStop = True
        Me.CheckDI11.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI11.Visible = True
        Me.CheckDI11.Name = "CheckDI11"
        '
        'CheckDI12
        '
        Me.CheckDI12.Text = "DI12"
        Me.CheckDI12.Enabled = False
        Me.CheckDI12.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI12.Location = New System.Drawing.Point(201, 56)
        Me.CheckDI12.TabIndex = 32
        Me.CheckDI12.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI12.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI12.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI12.CausesValidation = True
        Me.CheckDI12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI12.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI12.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI12.TabStop = True
        Me.CheckDI12.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI12.Visible = True
        Me.CheckDI12.Name = "CheckDI12"
        '
        'CheckDI8
        '
        Me.CheckDI8.Text = "DI8"
        Me.CheckDI8.Enabled = False
        Me.CheckDI8.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI8.Location = New System.Drawing.Point(448, 56)
        Me.CheckDI8.TabIndex = 31
        Me.CheckDI8.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI8.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI8.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI8.CausesValidation = True
        Me.CheckDI8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI8.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI8.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI8.TabStop = True
        Me.CheckDI8.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI8.Visible = True
        Me.CheckDI8.Name = "CheckDI8"
        '
        'cmdSetPowerOn
        '
        Me.cmdSetPowerOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSetPowerOn.Text = "SetPowerOn"
        Me.cmdSetPowerOn.Enabled = False
        Me.cmdSetPowerOn.Size = New System.Drawing.Size(89, 25)
        Me.cmdSetPowerOn.Location = New System.Drawing.Point(408, 136)
        Me.cmdSetPowerOn.TabIndex = 30
        Me.cmdSetPowerOn.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetPowerOn.CausesValidation = True
        Me.cmdSetPowerOn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetPowerOn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetPowerOn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetPowerOn.TabStop = True
        Me.cmdSetPowerOn.Name = "cmdSetPowerOn"
        '
        'cmdSetSafety
        '
        Me.cmdSetSafety.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSetSafety.Text = "SetSafety"
        Me.cmdSetSafety.Enabled = False
        Me.cmdSetSafety.Size = New System.Drawing.Size(89, 25)
        Me.cmdSetSafety.Location = New System.Drawing.Point(296, 136)
        Me.cmdSetSafety.TabIndex = 29
        Me.cmdSetSafety.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetSafety.CausesValidation = True
        Me.cmdSetSafety.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetSafety.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetSafety.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetSafety.TabStop = True
        Me.cmdSetSafety.Name = "cmdSetSafety"
        '
        'CheckDI0
        '
        Me.CheckDI0.Text = "DI0"
        Me.CheckDI0.Enabled = False
        Me.CheckDI0.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI0.Location = New System.Drawing.Point(448, 32)
        Me.CheckDI0.TabIndex = 28
        Me.CheckDI0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI0.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI0.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI0.CausesValidation = True
        Me.CheckDI0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI0.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI0.TabStop = True
        Me.CheckDI0.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI0.Visible = True
        Me.CheckDI0.Name = "CheckDI0"
        '
        'CheckDO5
        '
        Me.CheckDO5.Text = "DO5"
        Me.CheckDO5.Enabled = False
        Me.CheckDO5.Size = New System.Drawing.Size(49, 25)
        Me.CheckDO5.Location = New System.Drawing.Point(140, 90)
        Me.CheckDO5.TabIndex = 27
        Me.CheckDO5.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDO5.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDO5.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDO5.CausesValidation = True
        Me.CheckDO5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDO5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDO5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDO5.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDO5.TabStop = True
        Me.CheckDO5.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDO5.Visible = True
        Me.CheckDO5.Name = "CheckDO5"
        '
        'CheckDO4
        '
        Me.CheckDO4.Text = "DO4"
        Me.CheckDO4.Enabled = False
        Me.CheckDO4.Size = New System.Drawing.Size(49, 25)
        Me.CheckDO4.Location = New System.Drawing.Point(201, 88)
        Me.CheckDO4.TabIndex = 26
        Me.CheckDO4.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDO4.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDO4.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDO4.CausesValidation = True
        Me.CheckDO4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDO4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDO4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDO4.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDO4.TabStop = True
        Me.CheckDO4.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDO4.Visible = True
        Me.CheckDO4.Name = "CheckDO4"
        '
        'CheckDO3
        '
        Me.CheckDO3.Text = "DO3"
        Me.CheckDO3.Enabled = False
        Me.CheckDO3.Size = New System.Drawing.Size(49, 25)
        Me.CheckDO3.Location = New System.Drawing.Point(263, 90)
        Me.CheckDO3.TabIndex = 25
        Me.CheckDO3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDO3.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDO3.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDO3.CausesValidation = True
        Me.CheckDO3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDO3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDO3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDO3.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDO3.TabStop = True
        Me.CheckDO3.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDO3.Visible = True
        Me.CheckDO3.Name = "CheckDO3"
        '
        'CheckDO2
        '
        Me.CheckDO2.Text = "DO2"
        Me.CheckDO2.Enabled = False
        Me.CheckDO2.Size = New System.Drawing.Size(49, 25)
        Me.CheckDO2.Location = New System.Drawing.Point(325, 90)
        Me.CheckDO2.TabIndex = 24
        Me.CheckDO2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDO2.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDO2.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDO2.CausesValidation = True
        Me.CheckDO2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDO2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDO2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDO2.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDO2.TabStop = True
        Me.CheckDO2.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDO2.Visible = True
        Me.CheckDO2.Name = "CheckDO2"
        '
        'CheckDO1
        '
        Me.CheckDO1.Text = "DO1"
        Me.CheckDO1.Enabled = False
        Me.CheckDO1.Size = New System.Drawing.Size(49, 25)
        Me.CheckDO1.Location = New System.Drawing.Point(386, 90)
        Me.CheckDO1.TabIndex = 23
        Me.CheckDO1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDO1.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDO1.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDO1.CausesValidation = True
        Me.CheckDO1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDO1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDO1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDO1.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDO1.TabStop = True
        Me.CheckDO1.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDO1.Visible = True
        Me.CheckDO1.Name = "CheckDO1"
        '
        'CheckDO0
        '
        Me.CheckDO0.Text = "DO0"
        Me.CheckDO0.Enabled = False
        Me.CheckDO0.Size = New System.Drawing.Size(49, 25)
        Me.CheckDO0.Location = New System.Drawing.Point(448, 90)
        Me.CheckDO0.TabIndex = 22
        Me.CheckDO0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDO0.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDO0.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDO0.CausesValidation = True
        Me.CheckDO0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDO0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDO0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDO0.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDO0.TabStop = True
        Me.CheckDO0.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDO0.Visible = True
        Me.CheckDO0.Name = "CheckDO0"
        '
        'CheckDI7
        '
        Me.CheckDI7.Text = "DI7"
        Me.CheckDI7.Enabled = False
        Me.CheckDI7.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI7.Location = New System.Drawing.Point(16, 32)
        Me.CheckDI7.TabIndex = 21
        Me.CheckDI7.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI7.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI7.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI7.CausesValidation = True
        Me.CheckDI7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI7.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI7.TabStop = True
        Me.CheckDI7.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI7.Visible = True
        Me.CheckDI7.Name = "CheckDI7"
        '
        'CheckDI6
        '
        Me.CheckDI6.Text = "DI6"
        Me.CheckDI6.Enabled = False
        Me.CheckDI6.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI6.Location = New System.Drawing.Point(78, 32)
        Me.CheckDI6.TabIndex = 20
        Me.CheckDI6.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI6.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI6.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI6.CausesValidation = True
        Me.CheckDI6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI6.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI6.TabStop = True
        Me.CheckDI6.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI6.Visible = True
        Me.CheckDI6.Name = "CheckDI6"
        '
        'CheckDI5
        '
        Me.CheckDI5.Text = "DI5"
        Me.CheckDI5.Enabled = False
        Me.CheckDI5.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI5.Location = New System.Drawing.Point(140, 32)
        Me.CheckDI5.TabIndex = 19
        Me.CheckDI5.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI5.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI5.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI5.CausesValidation = True
        Me.CheckDI5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI5.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI5.TabStop = True
        Me.CheckDI5.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI5.Visible = True
        Me.CheckDI5.Name = "CheckDI5"
        '
        'CheckDI4
        '
        Me.CheckDI4.Text = "DI4"
        Me.CheckDI4.Enabled = False
        Me.CheckDI4.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI4.Location = New System.Drawing.Point(201, 32)
        Me.CheckDI4.TabIndex = 18
        Me.CheckDI4.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI4.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI4.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI4.CausesValidation = True
        Me.CheckDI4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI4.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI4.TabStop = True
        Me.CheckDI4.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI4.Visible = True
        Me.CheckDI4.Name = "CheckDI4"
        '
        'CheckDI3
        '
        Me.CheckDI3.Text = "DI3"
        Me.CheckDI3.Enabled = False
        Me.CheckDI3.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI3.Location = New System.Drawing.Point(263, 32)
        Me.CheckDI3.TabIndex = 17
        Me.CheckDI3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI3.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI3.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI3.CausesValidation = True
        Me.CheckDI3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI3.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI3.TabStop = True
        Me.CheckDI3.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI3.Visible = True
        Me.CheckDI3.Name = "CheckDI3"
        '
        'CheckDI2
        '
        Me.CheckDI2.Text = "DI2"
        Me.CheckDI2.Enabled = False
        Me.CheckDI2.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI2.Location = New System.Drawing.Point(325, 32)
        Me.CheckDI2.TabIndex = 16
        Me.CheckDI2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI2.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI2.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI2.CausesValidation = True
        Me.CheckDI2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI2.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI2.TabStop = True
        Me.CheckDI2.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI2.Visible = True
        Me.CheckDI2.Name = "CheckDI2"
        '
        'CheckDI1
        '
        Me.CheckDI1.Text = "DI1"
        Me.CheckDI1.Enabled = False
        Me.CheckDI1.Size = New System.Drawing.Size(49, 25)
        Me.CheckDI1.Location = New System.Drawing.Point(386, 32)
        Me.CheckDI1.TabIndex = 15
        Me.CheckDI1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckDI1.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.CheckDI1.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDI1.CausesValidation = True
        Me.CheckDI1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDI1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDI1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDI1.Appearance = System.Windows.Forms.Appearance.Normal
        Me.CheckDI1.TabStop = True
        Me.CheckDI1.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.CheckDI1.Visible = True
        Me.CheckDI1.Name = "CheckDI1"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txtTimer)
        Me.Frame1.Controls.Add(Me.cmdClose)
        Me.Frame1.Controls.Add(Me.cmdOpen)
        Me.Frame1.Controls.Add(Me.txtModulName)
        Me.Frame1.Controls.Add(Me.txtFirVer)
        Me.Frame1.Controls.Add(Me.txtID)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Text = "System Function"
        Me.Frame1.Size = New System.Drawing.Size(505, 165)
        Me.Frame1.Location = New System.Drawing.Point(4, 2)
        Me.Frame1.TabIndex = 0
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Name = "Frame1"
        '
        'txtTimer
        '
        Me.txtTimer.Controls.Add(Me.cmdWUpdate)
        Me.txtTimer.Controls.Add(Me.chkWatchDog)
        Me.txtTimer.Controls.Add(Me.txtWdTimer)
        Me.txtTimer.Controls.Add(Me.Label8)
        Me.txtTimer.Text = "Watch dog"
        Me.txtTimer.Size = New System.Drawing.Size(169, 143)
        Me.txtTimer.Location = New System.Drawing.Point(328, 16)
        Me.txtTimer.TabIndex = 9
        Me.txtTimer.BackColor = System.Drawing.SystemColors.Control
        Me.txtTimer.Enabled = True
        Me.txtTimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimer.Visible = True
        Me.txtTimer.Name = "txtTimer"
        '
        'cmdWUpdate
        '
        Me.cmdWUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdWUpdate.Text = "Update"
        Me.cmdWUpdate.Size = New System.Drawing.Size(153, 25)
        Me.cmdWUpdate.Location = New System.Drawing.Point(8, 106)
        Me.cmdWUpdate.TabIndex = 13
        Me.cmdWUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdWUpdate.CausesValidation = True
        Me.cmdWUpdate.Enabled = True
        Me.cmdWUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWUpdate.TabStop = True
        Me.cmdWUpdate.Name = "cmdWUpdate"
        '
        'chkWatchDog
        '
        Me.chkWatchDog.Text = "Watch dog"
        Me.chkWatchDog.Enabled = False
        Me.chkWatchDog.Size = New System.Drawing.Size(121, 21)
        Me.chkWatchDog.Location = New System.Drawing.Point(8, 16)
        Me.chkWatchDog.TabIndex = 12
        Me.chkWatchDog.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkWatchDog.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.chkWatchDog.BackColor = System.Drawing.SystemColors.Control
        Me.chkWatchDog.CausesValidation = True
        Me.chkWatchDog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWatchDog.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWatchDog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWatchDog.Appearance = System.Windows.Forms.Appearance.Normal
        Me.chkWatchDog.TabStop = True
        Me.chkWatchDog.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.chkWatchDog.Visible = True
        Me.chkWatchDog.Name = "chkWatchDog"
        '
        'txtWdTimer
        '
        Me.txtWdTimer.AutoSize = False
        Me.txtWdTimer.Enabled = False
        Me.txtWdTimer.Size = New System.Drawing.Size(153, 25)
        Me.txtWdTimer.Location = New System.Drawing.Point(8, 72)
        Me.txtWdTimer.TabIndex = 11
        Me.txtWdTimer.Text = " "
        Me.txtWdTimer.AcceptsReturn = True
        Me.txtWdTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtWdTimer.BackColor = System.Drawing.SystemColors.Window
        Me.txtWdTimer.CausesValidation = True
        Me.txtWdTimer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWdTimer.HideSelection = True
        Me.txtWdTimer.ReadOnly = False
        Me.txtWdTimer.MaxLength = 0
        Me.txtWdTimer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWdTimer.MultiLine = False
        Me.txtWdTimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWdTimer.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtWdTimer.TabStop = True
        Me.txtWdTimer.Visible = True
        Me.txtWdTimer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtWdTimer.Name = "txtWdTimer"
        '
        'Label8
        '
        Me.Label8.Text = "Watch dog Timer"
        Me.Label8.Size = New System.Drawing.Size(121, 25)
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.TabIndex = 10
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Enabled = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.UseMnemonic = True
        Me.Label8.Visible = True
        Me.Label8.AutoSize = False
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label8.Name = "Label8"
        '
        'cmdClose
        '
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdClose.Text = "Close"
        Me.cmdClose.Size = New System.Drawing.Size(65, 19)
        Me.cmdClose.Location = New System.Drawing.Point(242, 63)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.CausesValidation = True
        Me.cmdClose.Enabled = True
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.TabStop = True
        Me.cmdClose.Name = "cmdClose"
        '
        'cmdOpen
        '
        Me.cmdOpen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOpen.Text = "Open"
        Me.cmdOpen.Size = New System.Drawing.Size(65, 19)
        Me.cmdOpen.Location = New System.Drawing.Point(242, 32)
        Me.cmdOpen.TabIndex = 7
        Me.cmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpen.CausesValidation = True
        Me.cmdOpen.Enabled = True
        Me.cmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpen.TabStop = True
        Me.cmdOpen.Name = "cmdOpen"
        '
        'txtModulName
        '
        Me.txtModulName.AutoSize = False
        Me.txtModulName.Enabled = False
        Me.txtModulName.Size = New System.Drawing.Size(145, 19)
        Me.txtModulName.Location = New System.Drawing.Point(82, 67)
        Me.txtModulName.TabIndex = 6
        Me.txtModulName.Text = " "
        Me.txtModulName.AcceptsReturn = True
        Me.txtModulName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtModulName.BackColor = System.Drawing.SystemColors.Window
        Me.txtModulName.CausesValidation = True
        Me.txtModulName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtModulName.HideSelection = True
        Me.txtModulName.ReadOnly = False
        Me.txtModulName.MaxLength = 0
        Me.txtModulName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtModulName.MultiLine = False
        Me.txtModulName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtModulName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtModulName.TabStop = True
        Me.txtModulName.Visible = True
        Me.txtModulName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtModulName.Name = "txtModulName"
        '
        'txtFirVer
        '
        Me.txtFirVer.AutoSize = False
        Me.txtFirVer.Enabled = False
        Me.txtFirVer.Size = New System.Drawing.Size(145, 19)
        Me.txtFirVer.Location = New System.Drawing.Point(82, 108)
        Me.txtFirVer.TabIndex = 4
        Me.txtFirVer.Text = " "
        Me.txtFirVer.AcceptsReturn = True
        Me.txtFirVer.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFirVer.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirVer.CausesValidation = True
        Me.txtFirVer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirVer.HideSelection = True
        Me.txtFirVer.ReadOnly = False
        Me.txtFirVer.MaxLength = 0
        Me.txtFirVer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirVer.MultiLine = False
        Me.txtFirVer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirVer.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFirVer.TabStop = True
        Me.txtFirVer.Visible = True
        Me.txtFirVer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFirVer.Name = "txtFirVer"
        '
        'txtID
        '
        Me.txtID.AutoSize = False
        Me.txtID.Size = New System.Drawing.Size(145, 19)
        Me.txtID.Location = New System.Drawing.Point(82, 32)
        Me.txtID.MultiLine = True
        Me.txtID.TabIndex = 3
        Me.txtID.Text = "192.168.1.68" & Global.Microsoft.VisualBasic.vbCrLf & ""
        Me.txtID.AcceptsReturn = True
        Me.txtID.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.CausesValidation = True
        Me.txtID.Enabled = True
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.HideSelection = True
        Me.txtID.ReadOnly = False
        Me.txtID.MaxLength = 0
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtID.TabStop = True
        Me.txtID.Visible = True
        Me.txtID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtID.Name = "txtID"
        '
        'Label6
        '
        Me.Label6.Text = "Module Name"
        Me.Label6.Size = New System.Drawing.Size(81, 17)
        Me.Label6.Location = New System.Drawing.Point(10, 69)
        Me.Label6.TabIndex = 5
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Enabled = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.UseMnemonic = True
        Me.Label6.Visible = True
        Me.Label6.AutoSize = False
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.Text = "Firmware Ver."
        Me.Label7.Size = New System.Drawing.Size(81, 17)
        Me.Label7.Location = New System.Drawing.Point(10, 110)
        Me.Label7.TabIndex = 2
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Enabled = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.UseMnemonic = True
        Me.Label7.Visible = True
        Me.Label7.AutoSize = False
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label7.Name = "Label7"
        '
        'Label1
        '
        Me.Label1.Text = "IP Address"
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.Location = New System.Drawing.Point(10, 34)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        '
        'DIODialog
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "JetIO6550"
        Me.ClientSize = New System.Drawing.Size(516, 365)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "DIODialog"
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.txtTimer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
