' Drives one RTD input module through its driver: an address typed into txtID opens a handle, then
' the form shows the module's name, firmware, input range, watchdog settings and four channel
' readings. cmdOpen_Click must run first, because it fills mHandle, which every other handler
' uses, and sets the four channel flags that Timer1_Tick reads on each tick to choose which
' channels to poll. The channel checkboxes and watchdog checkbox write their state straight to the
' module, so their handlers also fire when Open or Close set those boxes in code. Close turns the
' watchdog off, releases the handle and returns the controls to their unopened state.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class Form2
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Driver handle shared by all handlers; Close sets it back to 0, which FormClosed tests before
	''' releasing.
	''' </summary>
	Dim mHandle As Integer
	Dim alarmMode As Byte
	''' <summary>
	''' Each flag is tested with CBool, so any nonzero value means the channel is read. Open stores
	''' a masked bit, such as 4 for channel 2, while the checkbox handlers store the CheckState.
	''' </summary>
	Dim bEnable1 As Object
	Dim bEnable0 As Object
	Dim bEnable2 As Object
	Dim bEnable3 As Integer
    ''' <summary>
    ''' Return code shared by the handlers; cmdOpen_Click declares its own local of the same name.
    ''' </summary>
    Dim ret As Integer
	
    ''' <summary>
    ''' Enables or disables channel 0 on the module. Unchecking blanks the reading box because the
    ''' timer stops refreshing it once the flag is 0.
    ''' </summary>
    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		bEnable0 = Check1.CheckState
		If CBool(bEnable0) Then
			ret = JetIO6512API.RTD_SetChannelStatus(mHandle, 0, 1)
		Else
			ret = JetIO6512API.RTD_SetChannelStatus(mHandle, 0, 0)
			Text1.Text = " "
		End If
	End Sub
	
    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
		bEnable1 = Check2.CheckState
		If CBool(bEnable1) Then
			ret = JetIO6512API.RTD_SetChannelStatus(mHandle, 1, 1)
		Else
			ret = JetIO6512API.RTD_SetChannelStatus(mHandle, 1, 0)
			Text2.Text = " "
		End If
	End Sub
	
    Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check3.CheckStateChanged
		bEnable2 = Check3.CheckState
		If CBool(bEnable2) Then
			ret = JetIO6512API.RTD_SetChannelStatus(mHandle, 2, 1)
		Else
			ret = JetIO6512API.RTD_SetChannelStatus(mHandle, 2, 0)
			Text3.Text = " "
		End If
	End Sub
	
    Private Sub Check4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check4.CheckStateChanged
		bEnable3 = Check4.CheckState
		If CBool(bEnable3) Then
			ret = JetIO6512API.RTD_SetChannelStatus(mHandle, 3, 1)
		Else
			ret = JetIO6512API.RTD_SetChannelStatus(mHandle, 3, 0)
			Text4.Text = " "
		End If
	End Sub
	
    ''' <summary>
    ''' Also fires when Open copies the module's watchdog setting into the box and when Close
    ''' unchecks it.
    ''' </summary>
    Private Sub chkWatchDog_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWatchDog.CheckStateChanged
		If chkWatchDog.CheckState = System.Windows.Forms.CheckState.Checked Then
			JetIOAPI.SYS_EnableWatchDog(mHandle)
		Else
			JetIOAPI.SYS_DisableWatchDog(mHandle)
		End If
	End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		' Unchecking raises chkWatchDog_CheckStateChanged, which disables the watchdog while the
		' handle is still open.
		chkWatchDog.CheckState = System.Windows.Forms.CheckState.Unchecked
		' Released only after the watchdog is disabled above, since that call needs the open
		' handle.
		JetIOAPI.SYS_Release(mHandle)
		mHandle = 0
		
		Timer1.Enabled = False
		cmdClose.Enabled = False
		cmdUpdate.Enabled = False
		cmdWUpdate.Enabled = False
		cmdOpen.Enabled = True
		txtModulName.Text = ""
		txtFirVer.Text = ""
		cmoInputRange.SelectedIndex = -1
		cmoInputRange.Enabled = False
		chkWatchDog.Enabled = False
		txtWdTimer.Enabled = False
		Check1.Enabled = False
		Check2.Enabled = False
		Check3.Enabled = False
		Check4.Enabled = False
	End Sub
	
	Private Sub cmdOK_Click()
		Me.Close()
	End Sub
	
	Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
		Dim buf As VB6.FixedLengthString
		Dim bufsize As Short
		Dim ret As Integer
		Dim oneReal As Double
		Dim ch0 As Byte
		Dim gain As Byte
		Dim ia As Object
		Dim WdTimer As Double
		Dim WdConfig As Byte
		
		' An empty or all-space box is rejected.
		If Trim(txtID.Text) = "" Then
			MsgBox("Please Input IP Address!", MsgBoxStyle.Information, "System Message")
		Else
			
			ia = txtID.Text
			' get ID from the edit form
			ret = JetIOAPI.SYS_Install(mHandle, ia)
			' install driver
			
			ret = (ret And &HF)
			' Only the low four bits count as an error, so a result of &H30 passes and &H31 fails
			' with code 1.
			If ret <> 0 Then
				MsgBox("Function SYS_Install returns error code:" & Hex(ret), MsgBoxStyle.OkOnly, "System Message")
				Exit Sub
			End If
			' display module name
			buf = New VB6.FixedLengthString(10)
			' The size passed matches the 10-character buffer, and the firmware call below reuses
			' it with a fresh buffer of the same length.
			bufsize = 10
			ret = JetIOAPI.SYS_GetModuleName(mHandle, buf.Value, bufsize)
			txtModulName.Text = buf.Value
			' display firmware version
            buf = New VB6.FixedLengthString(10)

            ret = JetIOAPI.SYS_GetModuleFirmware(mHandle, buf.Value, bufsize)
			txtFirVer.Text = buf.Value
			' Ai device default, show ai range
			
			' display ai range
            ret = JetIO6512API.RTD_GetInputRange(mHandle, gain)
			
			' Gain codes start at &H20, so code &H22 selects list entry 2. cmdUpdate_Click adds
			' the offset back.
			cmoInputRange.SelectedIndex = gain - &H20s
			
			'  Watch Dog special process
			ret = JetIOAPI.SYS_GetWatchDogConfig(mHandle, WdConfig, WdTimer)
			txtWdTimer.Text = CStr(WdTimer)
			' The config byte becomes the CheckState, so 0 unchecks and 1 checks the box. If that
			' changes the box, its handler sends the matching enable or disable call.
			chkWatchDog.CheckState = WdConfig
			
			cmdClose.Enabled = True
			cmdUpdate.Enabled = True
			cmoInputRange.Enabled = True
			chkWatchDog.Enabled = True
			txtWdTimer.Enabled = True
			cmdWUpdate.Enabled = True
			
			cmdOpen.Enabled = False
			
            ' Bit n of the status byte is channel n. For example, 5 sets the flags for channels 0
            ' and 2 and clears those for channels 1 and 3.
            ret = JetIO6512API.RTD_GetChannelStatus(mHandle, ch0)
			bEnable0 = ch0 And 1
			bEnable1 = ch0 And 2
			bEnable2 = ch0 And 4
			bEnable3 = ch0 And 8
			
			' Setting a box to a new state raises its handler, which writes the same status back
			' to the module.
			If CBool(bEnable0) Then
				Check1.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				Check1.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			If CBool(bEnable1) Then
				Check2.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				Check2.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			If CBool(bEnable2) Then
				Check3.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				Check3.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			If CBool(bEnable3) Then
				Check4.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				Check4.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			
			Check1.Enabled = True
			Check2.Enabled = True
			Check3.Enabled = True
			Check4.Enabled = True
			
			' Shows a first reading for each enabled channel so the boxes are filled before the
			' first timer tick.
			If CBool(bEnable0) Then
				ret = JetIO6512API.RTD_GetAI(mHandle, 0, oneReal)
				Text1.Text = CStr(oneReal)
			End If
			If CBool(bEnable1) Then
				ret = JetIO6512API.RTD_GetAI(mHandle, 1, oneReal)
				Text2.Text = CStr(oneReal)
			End If
			If CBool(bEnable2) Then
				ret = JetIO6512API.RTD_GetAI(mHandle, 2, oneReal)
				Text3.Text = CStr(oneReal)
			End If
			If bEnable3 Then
				ret = JetIO6512API.RTD_GetAI(mHandle, 3, oneReal)
				Text4.Text = CStr(oneReal)
			End If
			' Polling starts only after the flags and handle are set.
			Timer1.Enabled = True
		End If
		
		
	End Sub
	
	Private Sub cmdRstWatchDog_Click()
		' watchdog timer related process
        ret = JetIOAPI.SYS_ResetWatchDog(mHandle)
	End Sub
	
    Private Sub cmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Dim inputGain As Byte
        ' Modify the ainput range
        ' spec gain code
        inputGain = cmoInputRange.SelectedIndex + &H20s
        ' update the ai range
        ret = JetIO6512API.RTD_SetInputRange(mHandle, inputGain)
    End Sub
	Private Sub cmdWUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWUpdate.Click
		Dim WdConfig As Byte
		Dim WdTimer As Double

        ' Watch Dog special process
        WdConfig = chkWatchDog.CheckState
        ' Option Strict Off converts the text implicitly, so text that is not numeric is refused first.
        If Not IsNumeric(txtWdTimer.Text) Then
            MsgBox("Please Input a Number!", MsgBoxStyle.Information, "System Message")
            Exit Sub
        End If
        WdTimer = txtWdTimer.Text
        ret = JetIOAPI.SYS_SetWatchDogConfig(mHandle, WdConfig, WdTimer)
	End Sub
	
	''' <summary>
	''' These stay disabled until Open succeeds, so no driver call runs with a zero handle.
	''' </summary>
	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.cmdClose.Enabled = False
		Me.cmdUpdate.Enabled = False
		Me.cmdWUpdate.Enabled = False
		Me.txtWdTimer.Enabled = False

	End Sub
	
    Private Sub Form2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' mHandle is 0 before any open and after Close, so the release is skipped then.
        If mHandle > 0 Then
            Call JetIOAPI.SYS_Release(mHandle)
        End If
    End Sub

	
    ''' <summary>
    ''' Reads only the channels whose flags are nonzero. Boxes for disabled channels keep the blank
    ''' that their checkbox handler wrote.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim oneReal As Double

        If CBool(bEnable0) Then
            ret = JetIO6512API.RTD_GetAI(mHandle, 0, oneReal)
            Text1.Text = CStr(oneReal)
        End If
        If CBool(bEnable1) Then
            ret = JetIO6512API.RTD_GetAI(mHandle, 1, oneReal)
            Text2.Text = CStr(oneReal)
        End If
        If CBool(bEnable2) Then
            ret = JetIO6512API.RTD_GetAI(mHandle, 2, oneReal)
            Text3.Text = CStr(oneReal)
        End If
        If bEnable3 Then
            ret = JetIO6512API.RTD_GetAI(mHandle, 3, oneReal)
            Text4.Text = CStr(oneReal)
        End If
    End Sub

End Class
