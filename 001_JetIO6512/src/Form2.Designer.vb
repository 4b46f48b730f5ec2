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
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Check4 As System.Windows.Forms.CheckBox
	Public WithEvents Check3 As System.Windows.Forms.CheckBox
	Public WithEvents Check2 As System.Windows.Forms.CheckBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Timer1 As System.Windows.Forms.Timer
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
	Public WithEvents cmoInputRange As System.Windows.Forms.ComboBox
	Public WithEvents txtID As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Text4 = New System.Windows.Forms.TextBox
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Check4 = New System.Windows.Forms.CheckBox
        Me.Check3 = New System.Windows.Forms.CheckBox
        Me.Check2 = New System.Windows.Forms.CheckBox
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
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
        Me.cmoInputRange = New System.Windows.Forms.ComboBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.txtTimer.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Text4)
        Me.Frame2.Controls.Add(Me.Text3)
        Me.Frame2.Controls.Add(Me.Text2)
        Me.Frame2.Controls.Add(Me.Text1)
        Me.Frame2.Controls.Add(Me.Check4)
        Me.Frame2.Controls.Add(Me.Check3)
        Me.Frame2.Controls.Add(Me.Check2)
        Me.Frame2.Controls.Add(Me.Check1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(4, 152)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(505, 148)
        Me.Frame2.TabIndex = 17
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "JetIO6512 Module Function"
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.Enabled = False
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(103, 111)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(106, 25)
        Me.Text4.TabIndex = 25
        Me.Text4.Text = " "
        '
        'Text3
        '
        Me.Text3.AcceptsReturn = True
        Me.Text3.BackColor = System.Drawing.SystemColors.Window
        Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text3.Enabled = False
        Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text3.Location = New System.Drawing.Point(103, 80)
        Me.Text3.MaxLength = 0
        Me.Text3.Name = "Text3"
        Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text3.Size = New System.Drawing.Size(106, 25)
        Me.Text3.TabIndex = 24
        Me.Text3.Text = " "
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Enabled = False
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(103, 50)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(106, 25)
        Me.Text2.TabIndex = 23
        Me.Text2.Text = " "
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Enabled = False
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(103, 20)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(106, 25)
        Me.Text1.TabIndex = 22
        Me.Text1.Text = " "
        '
        'Check4
        '
        Me.Check4.BackColor = System.Drawing.SystemColors.Control
        Me.Check4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check4.Enabled = False
        Me.Check4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check4.Location = New System.Drawing.Point(8, 111)
        Me.Check4.Name = "Check4"
        Me.Check4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check4.Size = New System.Drawing.Size(81, 25)
        Me.Check4.TabIndex = 21
        Me.Check4.Text = "channel 3"
        Me.Check4.UseVisualStyleBackColor = False
        '
        'Check3
        '
        Me.Check3.BackColor = System.Drawing.SystemColors.Control
        Me.Check3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check3.Enabled = False
        Me.Check3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check3.Location = New System.Drawing.Point(8, 80)
        Me.Check3.Name = "Check3"
        Me.Check3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check3.Size = New System.Drawing.Size(81, 25)
        Me.Check3.TabIndex = 20
        Me.Check3.Text = "channel 2"
        Me.Check3.UseVisualStyleBackColor = False
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.SystemColors.Control
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.Enabled = False
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(8, 50)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(81, 25)
        Me.Check2.TabIndex = 19
        Me.Check2.Text = "channel 1"
        Me.Check2.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Enabled = False
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(8, 20)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(89, 25)
        Me.Check1.TabIndex = 18
        Me.Check1.Text = "channel 0"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtTimer)
        Me.Frame1.Controls.Add(Me.cmdUpdate)
        Me.Frame1.Controls.Add(Me.cmdClose)
        Me.Frame1.Controls.Add(Me.cmdOpen)
        Me.Frame1.Controls.Add(Me.txtModulName)
        Me.Frame1.Controls.Add(Me.txtFirVer)
        Me.Frame1.Controls.Add(Me.cmoInputRange)
        Me.Frame1.Controls.Add(Me.txtID)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(505, 137)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "JetIO System Function"
        '
        'txtTimer
        '
        Me.txtTimer.BackColor = System.Drawing.SystemColors.Control
        Me.txtTimer.Controls.Add(Me.cmdWUpdate)
        Me.txtTimer.Controls.Add(Me.chkWatchDog)
        Me.txtTimer.Controls.Add(Me.txtWdTimer)
        Me.txtTimer.Controls.Add(Me.Label8)
        Me.txtTimer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTimer.Location = New System.Drawing.Point(328, 13)
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimer.Size = New System.Drawing.Size(169, 117)
        Me.txtTimer.TabIndex = 12
        Me.txtTimer.TabStop = False
        Me.txtTimer.Text = "Watch dog"
        '
        'cmdWUpdate
        '
        Me.cmdWUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdWUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWUpdate.Location = New System.Drawing.Point(8, 88)
        Me.cmdWUpdate.Name = "cmdWUpdate"
        Me.cmdWUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWUpdate.Size = New System.Drawing.Size(153, 25)
        Me.cmdWUpdate.TabIndex = 16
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
        Me.chkWatchDog.TabIndex = 15
        Me.chkWatchDog.Text = "Watch dog"
        Me.chkWatchDog.UseVisualStyleBackColor = False
        '
        'txtWdTimer
        '
        Me.txtWdTimer.AcceptsReturn = True
        Me.txtWdTimer.BackColor = System.Drawing.SystemColors.Window
        Me.txtWdTimer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWdTimer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWdTimer.Location = New System.Drawing.Point(8, 56)
        Me.txtWdTimer.MaxLength = 0
        Me.txtWdTimer.Name = "txtWdTimer"
        Me.txtWdTimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWdTimer.Size = New System.Drawing.Size(153, 25)
        Me.txtWdTimer.TabIndex = 14
        Me.txtWdTimer.Text = " "
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(121, 25)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Watch dog Timer"
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUpdate.Location = New System.Drawing.Point(240, 109)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpdate.Size = New System.Drawing.Size(65, 19)
        Me.cmdUpdate.TabIndex = 11
        Me.cmdUpdate.Text = "Update"
        Me.cmdUpdate.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(240, 48)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 19)
        Me.cmdClose.TabIndex = 10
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
        Me.cmdOpen.TabIndex = 9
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
        Me.txtModulName.Location = New System.Drawing.Point(103, 51)
        Me.txtModulName.MaxLength = 0
        Me.txtModulName.Name = "txtModulName"
        Me.txtModulName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtModulName.Size = New System.Drawing.Size(112, 19)
        Me.txtModulName.TabIndex = 8
        Me.txtModulName.Text = " "
        '
        'txtFirVer
        '
        Me.txtFirVer.AcceptsReturn = True
        Me.txtFirVer.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirVer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirVer.Enabled = False
        Me.txtFirVer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirVer.Location = New System.Drawing.Point(103, 80)
        Me.txtFirVer.MaxLength = 0
        Me.txtFirVer.Name = "txtFirVer"
        Me.txtFirVer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirVer.Size = New System.Drawing.Size(112, 19)
        Me.txtFirVer.TabIndex = 6
        Me.txtFirVer.Text = " "
        '
        'cmoInputRange
        '
        Me.cmoInputRange.BackColor = System.Drawing.SystemColors.Window
        Me.cmoInputRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmoInputRange.Enabled = False
        Me.cmoInputRange.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmoInputRange.Items.AddRange(New Object() {"Pt : +/- 100 'C a = .00385", "Pt : 0 ~ 100 'C a = .00385", "Pt : 0 ~ 200 'C a = .00385", "Pt : 0 ~ 600 'C a = .00385", "Pt : +/- 100 'C a = .003916", "Pt : 0 ~ 100 'C a = .003916", "Pt : 0 ~ 200 'C a = .003916", "Pt : 0 ~ 600 'C a = .003916", "Ni : -80 'C ~ 100 'C "})
        Me.cmoInputRange.Location = New System.Drawing.Point(103, 108)
        Me.cmoInputRange.Name = "cmoInputRange"
        Me.cmoInputRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmoInputRange.Size = New System.Drawing.Size(112, 20)
        Me.cmoInputRange.TabIndex = 5
        Me.cmoInputRange.Text = " "
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = True
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(103, 24)
        Me.txtID.MaxLength = 0
        Me.txtID.Multiline = True
        Me.txtID.Name = "txtID"
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID.Size = New System.Drawing.Size(112, 19)
        Me.txtID.TabIndex = 4
        Me.txtID.Text = "192.168.10.14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Modul Name"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(81, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Firmware Ver."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Input Range"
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
        Me.Label1.Text = "IP Address"
        '
        'Timer1
        '
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(514, 305)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "JetIO6512 VB"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.txtTimer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
