' Connects to a digital I/O module at the address typed in txtID and shows its state. cmdOpen
' calls SYS_Install, which yields the handle in mHandle. It then loads the module name, firmware,
' watchdog settings and the current input and output bits. TimerDI then polls DIO_GetDIO and
' mirrors 14 input bits onto CheckDI0–CheckDI13, while each of the eight output boxes writes its
' own channel through DIO_SetDO. Setting a checkbox state in code raises the same change handler
' as a click, so loading values into the output and watchdog boxes also sends them back to the
' module. cmdClose and FormClosed both stop the timer before releasing the handle.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Friend Class DIODialog
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Zero means no module is open. cmdClose and FormClosed test it before calling SYS_Release,
	''' and cmdClose resets it to 0 so a second Close does not release twice.
	''' </summary>
	Dim mHandle As Integer
	Dim alarmMode As Byte
	
	''' <summary>
	''' Each of these holds the masked value, not 0 or 1: for input byte &amp;H24, bi2 is 4 and bi5
	''' is &amp;H20. Option Strict Off lets If treat any nonzero value as True.
	''' </summary>
	Dim bo5, bo3, bo1, bi13, bi11, bi9, bi7, bi5, bi3, bi1, bi0, bi2, bi4, bi6, bi8, bi10, bi12, bo0, bo2, bo4, bo6 As Object
	Dim bo7 As Integer
	''' <summary>
	''' Shared result of the last device call. cmdOpen and cmdWUpdate declare a local ret of their
	''' own, so they leave this field alone.
	''' </summary>
	Dim ret As Integer
	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	''' <summary>
	''' The CheckState value, 0 for unchecked and 1 for checked, is sent unchanged as the value for
	''' output channel 0. The other seven handlers differ only in the channel number. This also runs
	''' when code sets CheckState, as cmdOpen does, but only if the state actually changes.
	''' </summary>
	Private Sub CheckDO0_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDO0.CheckStateChanged
		Dim state As Integer
		state = CheckDO0.CheckState
		ret = DIO_SetDO(mHandle, 0, state)
	End Sub
	
	Private Sub CheckDO1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDO1.CheckStateChanged
		Dim state As Integer
		state = CheckDO1.CheckState
		ret = DIO_SetDO(mHandle, 1, state)
	End Sub
	
	Private Sub CheckDO2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDO2.CheckStateChanged
		Dim state As Integer
		state = CheckDO2.CheckState
		ret = DIO_SetDO(mHandle, 2, state)
	End Sub
	
	Private Sub CheckDO3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDO3.CheckStateChanged
		Dim state As Integer
		state = CheckDO3.CheckState
		ret = DIO_SetDO(mHandle, 3, state)
	End Sub
	
	Private Sub CheckDO4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDO4.CheckStateChanged
		Dim state As Integer
		state = CheckDO4.CheckState
		ret = DIO_SetDO(mHandle, 4, state)
	End Sub
	
	Private Sub CheckDO5_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDO5.CheckStateChanged
		Dim state As Integer
		state = CheckDO5.CheckState
		ret = DIO_SetDO(mHandle, 5, state)
	End Sub
	
	Private Sub CheckDO6_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDO6.CheckStateChanged
		Dim state As Integer
		state = CheckDO6.CheckState
		ret = DIO_SetDO(mHandle, 6, state)
	End Sub
	
	Private Sub CheckDO7_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDO7.CheckStateChanged
		Dim state As Integer
		state = CheckDO7.CheckState
		ret = DIO_SetDO(mHandle, 7, state)
	End Sub
	
	''' <summary>
	''' Runs on clicks and on assignments from cmdOpen and cmdClose. Any state other than Checked,
	''' including Indeterminate, disables the watchdog.
	''' </summary>
	Private Sub chkWatchDog_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWatchDog.CheckStateChanged
		If chkWatchDog.CheckState = System.Windows.Forms.CheckState.Checked Then
			SYS_EnableWatchDog(mHandle)
			txtWdTimer.Enabled = True
		Else
			SYS_DisableWatchDog(mHandle)
			txtWdTimer.Enabled = False
		End If
	End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		' If the box was checked, this raises chkWatchDog_CheckStateChanged, which calls
		' SYS_DisableWatchDog(mHandle). That call comes before SYS_Release below.
		chkWatchDog.CheckState = System.Windows.Forms.CheckState.Unchecked
		If mHandle <> 0 Then
			' The timer stops before the release, so no Tick can poll DIO_GetDIO with a handle
			' that has just been released.
			TimerDI.Enabled = False
			SYS_Release(mHandle)
			mHandle = 0
		End If
		cmdClose.Enabled = False
		cmdOpen.Enabled = True
		txtModulName.Text = ""
		txtFirVer.Text = ""
		txtWdTimer.Enabled = False
		chkWatchDog.Enabled = False
		cmdWUpdate.Enabled = False
		
		' Only Enabled changes here. The output boxes keep their last CheckState, so closing sends
		' no DIO_SetDO.
		CheckDO0.Enabled = False
		CheckDO1.Enabled = False
		CheckDO2.Enabled = False
		CheckDO3.Enabled = False
		CheckDO4.Enabled = False
		CheckDO5.Enabled = False
		CheckDO6.Enabled = False
		CheckDO7.Enabled = False
		cmdSetPowerOn.Enabled = False
		cmdSetSafety.Enabled = False
		
	End Sub
	
	Private Sub cmdOK_Click()
		Me.Close()
	End Sub
	
	Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
		Dim mode As Byte
		Dim value As Double
		Dim dio_in(), dio_value As Byte
		Dim ret As Integer
		' Only empty or all-space text is rejected. The designer default, including its
		' trailing CR LF, is passed to SYS_Install unchanged.
		If Trim(txtID.Text) = "" Then
			MsgBox("Please Input the IP address!", MsgBoxStyle.Information, "System Message")
			Exit Sub
		End If

		ret = SYS_Install(mHandle, txtID.Text)
		' Only the low four bits decide success. A return of &H30 passes, while &H12 becomes 2 and
		' the message shows "2".
		ret = (ret And &HF)
		If ret <> 0 Then
			MsgBox("Function SYS_Install returns error code:" & Hex(ret), MsgBoxStyle.OkOnly, "System Message")
			Exit Sub
		End If
		' Both text buffers are 10 characters long, and the same n = 10 is passed to both calls.
		' FixedLengthString pads its Value with spaces to that length.
		Dim ModuleName As New VB6.FixedLengthString(10)
		Dim n As Short
		n = 10
		
		ret = SYS_GetModuleName(mHandle, ModuleName.Value, n)
		txtModulName.Text = ModuleName.Value
		
		Dim fw As New VB6.FixedLengthString(10)
		ret = SYS_GetModuleFirmware(mHandle, fw.Value, n)
		txtFirVer.Text = fw.Value
		
		ret = SYS_GetWatchDogConfig(mHandle, mode, value)
		txtWdTimer.Text = value
		' The Byte mode converts implicitly: 0 gives Unchecked and 1 gives Checked. If this
		' changes the box, chkWatchDog_CheckStateChanged runs. It calls SYS_EnableWatchDog or
		' SYS_DisableWatchDog on the module and sets txtWdTimer.Enabled.
		chkWatchDog.CheckState = mode
		If chkWatchDog.CheckState = System.Windows.Forms.CheckState.Checked Then
			txtWdTimer.Enabled = True
		Else
			txtWdTimer.Enabled = False
		End If
		
		
		cmdClose.Enabled = True
		chkWatchDog.Enabled = True
		cmdWUpdate.Enabled = True
		cmdOpen.Enabled = False
		
		' The array holds three zeroed bytes, and DIO_GetDIO receives its first element. dio_in(1)
		' is then read for inputs 8 to 13, and dio_value receives the output byte.
		dio_in = New Byte() {0, 0, 0}
		ret = DIO_GetDIO(mHandle, dio_in(0), dio_value)
		bi0 = dio_in(0) And &H1
		bi1 = dio_in(0) And &H2
		bi2 = dio_in(0) And &H4
		bi3 = dio_in(0) And &H8
		bi4 = dio_in(0) And &H10
		bi5 = dio_in(0) And &H20
		bi6 = dio_in(0) And &H40
		bi7 = dio_in(0) And &H80
		' Only bits 0 to 5 of the second byte are used, giving 14 inputs in all. For example,
		' dio_in(1) = &H21 sets bi8 and bi13, so DI8 and DI13 are checked.
		bi8 = dio_in(1) And &H1
		bi9 = dio_in(1) And &H2
		bi10 = dio_in(1) And &H4
		bi11 = dio_in(1) And &H8
		bi12 = dio_in(1) And &H10
		bi13 = dio_in(1) And &H20
		
		bo0 = dio_value And &H1
		bo1 = dio_value And &H2
		bo2 = dio_value And &H4
		bo3 = dio_value And &H8
		bo4 = dio_value And &H10
		bo5 = dio_value And &H20
		bo6 = dio_value And &H40
		bo7 = dio_value And &H80

		If bi0 Then
			CheckDI0.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI0.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi1 Then
			CheckDI1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi2 Then
			CheckDI2.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi3 Then
			CheckDI3.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI3.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi4 Then
			CheckDI4.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI4.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi5 Then
			CheckDI5.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI5.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi6 Then
			CheckDI6.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI6.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi7 Then
			CheckDI7.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI7.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi8 Then
			CheckDI8.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI8.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi9 Then
			CheckDI9.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI9.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi10 Then
			CheckDI10.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI10.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi11 Then
			CheckDI11.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI11.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi12 Then
			CheckDI12.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI12.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi13 Then
			CheckDI13.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI13.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		' Each output box whose state changes raises its CheckDO handler, so the byte just read is
		' written back channel by channel. With dio_value = &H81 and all boxes unchecked, CheckDO0
		' and CheckDO7 become Checked, and channels 0 and 7 each get DIO_SetDO with 1.
		If bo0 Then
			CheckDO0.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDO0.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bo1 Then
			CheckDO1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDO1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bo2 Then
			CheckDO2.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDO2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bo3 Then
			CheckDO3.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDO3.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bo4 Then
			CheckDO4.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDO4.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bo5 Then
			CheckDO5.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDO5.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bo6 Then
			CheckDO6.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDO6.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bo7 Then
			CheckDO7.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDO7.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		
		
		' The output boxes are enabled only after their initial states are loaded from the module.
		CheckDO0.Enabled = True
		CheckDO1.Enabled = True
		CheckDO2.Enabled = True
		CheckDO3.Enabled = True
		CheckDO4.Enabled = True
		CheckDO5.Enabled = True
		CheckDO6.Enabled = True
		CheckDO7.Enabled = True
		
		cmdSetPowerOn.Enabled = True
		cmdSetSafety.Enabled = True
		
		txtWdTimer.Enabled = True
		' Polling starts last, after every control has been filled from the module.
		TimerDI.Enabled = True
	End Sub
	
	Private Sub cmdRstWatchDog_Click()
		Dim n As Integer
		n = SYS_ResetWatchDog(mHandle)
	End Sub
	
	Private Sub cmdSetPowerOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetPowerOn.Click
		ret = DIO_SetPowerOnDO(mHandle)
	End Sub
	
	Private Sub cmdSetSafety_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetSafety.Click
		ret = DIO_SetSafetyDO(mHandle)
	End Sub
	
	''' <summary>
	''' The mode sent is the checkbox state, 1 if checked and 0 if not, paired with the timer text
	''' as a Double. For example, checked with "5" sends mode 1 and value 5.0.
	''' </summary>
	Private Sub cmdWUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWUpdate.Click
		Dim mode As Integer
		Dim value As Double
		Dim ret As Integer
		
		mode = chkWatchDog.CheckState
		' Option Strict Off converts the text implicitly. Text that is not numeric, such as the
		' designer default " ", would throw here, so it is refused first.
		If Not IsNumeric(txtWdTimer.Text) Then
			MsgBox("Please Input a Number!", MsgBoxStyle.Information, "System Message")
			Exit Sub
		End If
		value = txtWdTimer.Text
		ret = SYS_SetWatchDogConfig(mHandle, mode, value)
	End Sub
	
	''' <summary>
	''' Close, watchdog update and the timer text box start disabled. cmdOpen enables them once a
	''' module is installed.
	''' </summary>
	Private Sub DIODialog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		cmdClose.Enabled = False
		
		cmdWUpdate.Enabled = False
		txtWdTimer.Enabled = False
	End Sub
	
	''' <summary>
	''' Stops the timer first, then releases the handle if one is held. Unlike cmdClose, this does
	''' not clear chkWatchDog, so SYS_DisableWatchDog is not called before the release.
	''' </summary>
	Private Sub DIODialog_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		
		TimerDI.Enabled = False
		If mHandle <> 0 Then
			SYS_Release(mHandle)
		End If
	End Sub
	
	''' <summary>
	''' Refreshes only the 14 input boxes. Output boxes are not re-read here, so they show the value
	''' read at open or the last one the user set. The input boxes have no change handlers in this
	''' class, so updating them sends nothing to the module.
	''' </summary>
	Private Sub TimerDI_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerDI.Tick
		' dio_in(2) declares three elements, indexes 0 to 2, the same size as the array in
		' cmdOpen. It is new on every tick, so each poll starts from zeros.
		Dim dio_in(2), dio_value As Byte
		
		ret = DIO_GetDIO(mHandle, dio_in(0), dio_value)
		bi0 = dio_in(0) And &H1
		bi1 = dio_in(0) And &H2
		bi2 = dio_in(0) And &H4
		bi3 = dio_in(0) And &H8
		bi4 = dio_in(0) And &H10
		bi5 = dio_in(0) And &H20
		bi6 = dio_in(0) And &H40
		bi7 = dio_in(0) And &H80
		bi8 = dio_in(1) And &H1
		bi9 = dio_in(1) And &H2
		bi10 = dio_in(1) And &H4
		bi11 = dio_in(1) And &H8
		bi12 = dio_in(1) And &H10
		bi13 = dio_in(1) And &H20
		
		If bi0 Then
			CheckDI0.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI0.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi1 Then
			CheckDI1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi2 Then
			CheckDI2.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi3 Then
			CheckDI3.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI3.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi4 Then
			CheckDI4.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI4.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi5 Then
			CheckDI5.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI5.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi6 Then
			CheckDI6.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI6.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi7 Then
			CheckDI7.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI7.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi8 Then
			CheckDI8.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI8.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi9 Then
			CheckDI9.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI9.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi10 Then
			CheckDI10.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI10.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi11 Then
			CheckDI11.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI11.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi12 Then
			CheckDI12.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI12.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If bi13 Then
			CheckDI13.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckDI13.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
	End Sub
End Class
