' Drives a four-channel analog output device from a single form. cmdOpen_Click connects using the
' address typed into txtID, reads the module name, firmware, watchdog settings, output values and
' output configuration, and then enables the controls. The integer handle mHandle is the state
' every handler shares: it is 0 while no device is open, and cmdClose_Click and the FormClosed
' handler release it only when it is above 0. While the device is open, Timer1 polls the four
' output values, and the Set, Power and Update buttons write single channel values, power-on
' values and the shared range and slew configuration. Option Strict Off lets text, bytes and check
' states convert implicitly, and several handlers rely on that.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class Form2
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Device handle passed to every SYS_ and AO_ call. A value of 0 means no device is open:
	''' Form2_Load and cmdClose_Click set it to 0, and both release paths test for a value above 0.
	''' </summary>
	Dim mHandle As Integer
    Dim alarmMode As Byte
    ''' <summary>
    ''' Status of the most recent device call. cmdOpen_Click is the one handler that tests it;
    ''' everywhere else it is stored and then overwritten by the next call.
    ''' </summary>
    Dim ret As Integer
    ''' <summary>
    ''' Runs on user clicks and also when cmdOpen_Click or cmdClose_Click assign CheckState, but
    ''' only when the value actually changes. Indeterminate falls into the Else branch, so only
    ''' Checked enables the watchdog.
    ''' </summary>
    Private Sub chkWatchDog_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWatchDog.CheckStateChanged
        If chkWatchDog.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' Enable watch dog
            Call SYS_EnableWatchDog(mHandle)
            txtWdTimer.Enabled = True
        Else
            Call SYS_DisableWatchDog(mHandle)
            txtWdTimer.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Fires whenever the combo's text changes, and that includes a change of SelectedIndex, so it
    ''' usually runs alongside SelectedIndexChanged and rebuilds the same list. Both lists have
    ''' twelve entries, but they differ: range 0 offers 0.0625 through 64.0, and any other range
    ''' offers 0.125 through 128.0. The device receives the list index, so index 1 means 0.0625
    ''' under range 0 and 0.125 under range 1.
    ''' </summary>
    Private Sub cmbOutputRange0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbOutputRange0.TextChanged

        ' With no selection (-1) neither branch runs, and the old list stays.
        If cmbOutputRange0.SelectedIndex = 0 Then
            cmoSlewRate.Items.Clear()

            cmoSlewRate.Items.Add("immediate change")
            cmoSlewRate.Items.Add("0.0625")
            cmoSlewRate.Items.Add("0.125")
            cmoSlewRate.Items.Add("0.25")
            cmoSlewRate.Items.Add("0.5")
            cmoSlewRate.Items.Add("1.0")
            cmoSlewRate.Items.Add("2.0")
            cmoSlewRate.Items.Add("4.0")
            cmoSlewRate.Items.Add("8.0")
            cmoSlewRate.Items.Add("16.0")
            cmoSlewRate.Items.Add("32.0")
            cmoSlewRate.Items.Add("64.0")


        End If

        ' Every range index of 1 or more gets this second list.
        If cmbOutputRange0.SelectedIndex >= 1 Then

            cmoSlewRate.Items.Clear()

            cmoSlewRate.Items.Add("immediate change")
            cmoSlewRate.Items.Add("0.125")
            cmoSlewRate.Items.Add("0.25")
            cmoSlewRate.Items.Add("0.5")
            cmoSlewRate.Items.Add("1.0")
            cmoSlewRate.Items.Add("2.0")
            cmoSlewRate.Items.Add("4.0")
            cmoSlewRate.Items.Add("8.0")
            cmoSlewRate.Items.Add("16.0")
            cmoSlewRate.Items.Add("32.0")
            cmoSlewRate.Items.Add("64.0")
            cmoSlewRate.Items.Add("128.0")


        End If
        ' A rebuilt list has no selection, so select "immediate change" as on a range change.
        If cmbOutputRange0.SelectedIndex >= 0 Then cmoSlewRate.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Performs the same rebuild as the TextChanged handler. Keep both lists, and the copy in
    ''' cmdOpen_Click, identical in order, because positions rather than labels are written to the
    ''' device.
    ''' </summary>
    Private Sub cmbOutputRange0_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbOutputRange0.SelectedIndexChanged
        If cmbOutputRange0.SelectedIndex = 0 Then
            cmoSlewRate.Items.Clear()

            cmoSlewRate.Items.Add("immediate change")
            cmoSlewRate.Items.Add("0.0625")
            cmoSlewRate.Items.Add("0.125")
            cmoSlewRate.Items.Add("0.25")
            cmoSlewRate.Items.Add("0.5")
            cmoSlewRate.Items.Add("1.0")
            cmoSlewRate.Items.Add("2.0")
            cmoSlewRate.Items.Add("4.0")
            cmoSlewRate.Items.Add("8.0")
            cmoSlewRate.Items.Add("16.0")
            cmoSlewRate.Items.Add("32.0")
            cmoSlewRate.Items.Add("64.0")

        End If

        If cmbOutputRange0.SelectedIndex >= 1 Then

            cmoSlewRate.Items.Clear()

            cmoSlewRate.Items.Add("immediate change")
            cmoSlewRate.Items.Add("0.125")
            cmoSlewRate.Items.Add("0.25")
            cmoSlewRate.Items.Add("0.5")
            cmoSlewRate.Items.Add("1.0")
            cmoSlewRate.Items.Add("2.0")
            cmoSlewRate.Items.Add("4.0")
            cmoSlewRate.Items.Add("8.0")
            cmoSlewRate.Items.Add("16.0")
            cmoSlewRate.Items.Add("32.0")
            cmoSlewRate.Items.Add("64.0")
            cmoSlewRate.Items.Add("128.0")


        End If
        ' Any range change resets the slew rate to "immediate change", as the TextChanged handler
        ' above does.
        cmoSlewRate.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Undoes cmdOpen_Click: it stops polling, releases the handle and returns every control to its
    ''' closed state, so that only cmdOpen stays usable.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        ' Unchecking here fires CheckStateChanged, which disables the watchdog on the device if it
        ' was checked. This happens before the handle is released below.
        chkWatchDog.CheckState = System.Windows.Forms.CheckState.Unchecked
        ' Resetting mHandle to 0 afterwards stops the FormClosed handler from releasing the same
        ' handle a second time.
        If mHandle > 0 Then
            Call SYS_Release(mHandle)
            mHandle = 0
        End If

        Timer1.Enabled = False

        cmdUpdate.Enabled = False
        cmdWUpdate.Enabled = False
        cmdOpen.Enabled = True
        cmdClose.Enabled = False
        txtModulName.Text = ""
        txtFirVer.Text = ""

        ' The list was filled when the device was opened, and cmdClose is only enabled after a
        ' successful open, so index 0 exists here.
        cmoSlewRate.SelectedIndex = 0
        cmoSlewRate.Enabled = False
        cmbOutputRange0.Enabled = False
        chkWatchDog.Enabled = False
        txtWdTimer.Enabled = False
        cmdSetAO0.Enabled = False
        cmdSetPower0.Enabled = False
        cmdSetAO1.Enabled = False
        cmdSetPower1.Enabled = False
        cmdSetAO2.Enabled = False
        cmdSetPower2.Enabled = False
        cmdSetAO3.Enabled = False
        cmdSetPower3.Enabled = False
        txtSetAO0.Enabled = False
        txtSetAO1.Enabled = False
        txtSetAO2.Enabled = False
        txtSetAO3.Enabled = False
        Timer1.Enabled = False
    End Sub


    ''' <summary>
    ''' Close() raises FormClosed, whose handler releases any open handle.
    ''' </summary>
    Private Sub cmdOK_Click()
        Close()

    End Sub

    ''' <summary>
    ''' Opens the device and loads its current state into the form. The order matters: the range
    ''' combo is set before the slew list is rebuilt and its index restored, and the controls are
    ''' enabled only after SYS_Install succeeds.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
        'Open device.

        Dim strName As Object
        Dim sName As VB6.FixedLengthString
        Dim sVer As VB6.FixedLengthString
        Dim ID_Len As Short

        ' These locals shadow the alarmMode field of the same name, so the field is not touched
        ' here.
        Dim alarmMode As Byte
        Dim wdTime As Double

        ' Dim AOConfig(12) gives 13 bytes, indexes 0 to 12. It matches the layout cmdUpdate_Click
        ' sends: bytes 0 to 3 hold the range index, 4 to 7 the slew index, and byte 8 is set to 3.
        ' Only bytes 0 and 4 are read back.
        Dim AOConfig(12) As Byte

        ' An empty or all-space box counts as no address; any other text is passed to SYS_Install
        ' as it stands.
        If Trim(txtID.Text) = "" Then
            MsgBox("Please Input IP Address!", MsgBoxStyle.Information, "System Message")
        Else

            strName = txtID.Text
            ret = SYS_Install(mHandle, CStr(strName))
            ' Only the low four bits decide success. For example, a return of &H23 becomes 3 and
            ' is reported as error 3, while &H10 becomes 0 and counts as success.
            ret = ret And &HF


            If ret <> 0 Then
                'Open device fail.
                MsgBox("Function SYS_Install returns error code:" & Hex(ret), MsgBoxStyle.OkOnly, "System Message")
                Exit Sub
            End If


            ' Both reads use ten-character buffers, and ID_Len = 10 is passed with each; the
            ' firmware call reuses the same length variable.
            sName = New VB6.FixedLengthString(10)
            ID_Len = 10
            ret = SYS_GetModuleName(mHandle, sName.Value, ID_Len)
            txtModulName.Text = sName.Value


            sVer = New VB6.FixedLengthString(10)
            ret = SYS_GetModuleFirmware(mHandle, sVer.Value, ID_Len)
            txtFirVer.Text = sVer.Value

            'display Watch dog
            ret = SYS_GetWatchDogConfig(mHandle, alarmMode, wdTime)
            txtWdTimer.Text = CStr(wdTime)

            ' The byte converts implicitly to CheckState: 0 is Unchecked, 1 is Checked and 2 is
            ' Indeterminate. Setting it fires chkWatchDog_CheckStateChanged only when the state
            ' changes, so the block below repeats the enable or disable call, which reaches the
            ' device even when the box already had that state.
            chkWatchDog.CheckState = alarmMode

            If chkWatchDog.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Enable watch dog
                Call SYS_EnableWatchDog(mHandle)
                txtWdTimer.Enabled = True
            Else
                Call SYS_DisableWatchDog(mHandle)
                txtWdTimer.Enabled = False
            End If


            cmdClose.Enabled = True
            cmdUpdate.Enabled = True
            chkWatchDog.Enabled = True
            ' Whatever the branch above chose, the timer box ends up enabled at this point.
            txtWdTimer.Enabled = True
            cmdWUpdate.Enabled = True
            cmdOpen.Enabled = False


            Dim AOConfig2(4) As Double

            ' Called with 255 and the array's first element. The four values shown come from
            ' elements 0 to 3, the same read that Timer1_Tick repeats.
            ret = AO_GetAO(mHandle, 255, AOConfig2(0))

            txtAO0.Text = CStr(AOConfig2(0))
            txtAO1.Text = CStr(AOConfig2(1))
            txtAO2.Text = CStr(AOConfig2(2))
            txtAO3.Text = CStr(AOConfig2(3))

            Timer1.Enabled = True

            cmbOutputRange0.Enabled = True
            cmoSlewRate.Enabled = True

            ret = AO_GetConfig(mHandle, AOConfig(0))
            ' Assigning the index fires the range handlers, which rebuild the slew list and select
            ' its first entry. The byte from the device must be a valid index of the range list,
            ' or the assignment throws.
            cmbOutputRange0.SelectedIndex = AOConfig(0)

            ' The list is rebuilt again here from the restored range, so that the slew index from
            ' the device is applied to the matching list just after.
            If cmbOutputRange0.SelectedIndex = 0 Then
                cmoSlewRate.Items.Clear()

                cmoSlewRate.Items.Add("immediate change")
                cmoSlewRate.Items.Add("0.0625")
                cmoSlewRate.Items.Add("0.125")
                cmoSlewRate.Items.Add("0.25")
                cmoSlewRate.Items.Add("0.5")
                cmoSlewRate.Items.Add("1.0")
                cmoSlewRate.Items.Add("2.0")
                cmoSlewRate.Items.Add("4.0")
                cmoSlewRate.Items.Add("8.0")
                cmoSlewRate.Items.Add("16.0")
                cmoSlewRate.Items.Add("32.0")
                cmoSlewRate.Items.Add("64.0")
            End If

            If cmbOutputRange0.SelectedIndex >= 1 Then
                cmoSlewRate.Items.Clear()

                cmoSlewRate.Items.Add("immediate change")
                cmoSlewRate.Items.Add("0.125")
                cmoSlewRate.Items.Add("0.25")
                cmoSlewRate.Items.Add("0.5")
                cmoSlewRate.Items.Add("1.0")
                cmoSlewRate.Items.Add("2.0")
                cmoSlewRate.Items.Add("4.0")
                cmoSlewRate.Items.Add("8.0")
                cmoSlewRate.Items.Add("16.0")
                cmoSlewRate.Items.Add("32.0")
                cmoSlewRate.Items.Add("64.0")
                cmoSlewRate.Items.Add("128.0")
            End If

            ' This must follow the rebuild, because clearing the list would drop any earlier
            ' selection. Byte 4 has to be below 12, the length of either list, or the assignment
            ' throws.
            cmoSlewRate.SelectedIndex = AOConfig(4)


            Timer1.Enabled = True


            cmdSetAO0.Enabled = True
            cmdSetPower0.Enabled = True
            cmdSetAO1.Enabled = True
            cmdSetPower1.Enabled = True
            cmdSetAO2.Enabled = True
            cmdSetPower2.Enabled = True
            cmdSetAO3.Enabled = True
            cmdSetPower3.Enabled = True

            txtSetAO0.Enabled = True
            txtSetAO1.Enabled = True
            txtSetAO2.Enabled = True
            txtSetAO3.Enabled = True


        End If
    End Sub


    ''' <summary>
    ''' Sends one value to channel 0. For example, "2.5" is sent as 2.5 and a single space as 0,
    ''' while "" or "abc" fails IsNumeric and shows the message without any device call. The three
    ''' handlers below repeat this for channels 1 to 3.
    ''' </summary>
    Private Sub cmdSetAO0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetAO0.Click

        Dim dValue As Double

        ' A single space means 0. Any other text is converted implicitly, which is allowed under
        ' Option Strict Off, once it is known to be numeric.
        If txtSetAO0.Text = " " Then
            dValue = 0
        ElseIf Not IsNumeric(txtSetAO0.Text) Then
            MsgBox("Please Input a Number!", MsgBoxStyle.Information, "System Message")
            Exit Sub
        Else
            ' The implicit conversion follows the current culture's decimal separator.
            dValue = txtSetAO0.Text
        End If

        ret = AO_SetAO(mHandle, 0, dValue)

    End Sub

    Private Sub cmdSetAO1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetAO1.Click

        Dim dValue As Double

        If txtSetAO1.Text = " " Then
            dValue = 0
        ElseIf Not IsNumeric(txtSetAO1.Text) Then
            MsgBox("Please Input a Number!", MsgBoxStyle.Information, "System Message")
            Exit Sub
        Else
            dValue = txtSetAO1.Text
        End If


        ret = AO_SetAO(mHandle, 1, dValue)

    End Sub

    Private Sub cmdSetAO2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetAO2.Click

        Dim dValue As Double

        If txtSetAO2.Text = " " Then
            dValue = 0
        ElseIf Not IsNumeric(txtSetAO2.Text) Then
            MsgBox("Please Input a Number!", MsgBoxStyle.Information, "System Message")
            Exit Sub
        Else
            dValue = txtSetAO2.Text
        End If


        ret = AO_SetAO(mHandle, 2, dValue)

    End Sub

    Private Sub cmdSetAO3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetAO3.Click

        Dim dValue As Double

        If txtSetAO3.Text = " " Then
            dValue = 0
        ElseIf Not IsNumeric(txtSetAO3.Text) Then
            MsgBox("Please Input a Number!", MsgBoxStyle.Information, "System Message")
            Exit Sub
        Else
            dValue = txtSetAO3.Text
        End If

        ret = AO_SetAO(mHandle, 3, dValue)

    End Sub

    ''' <summary>
    ''' Passes only the channel number; no value from the form is sent with it.
    ''' </summary>
    Private Sub cmdSetPower0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetPower0.Click

        ret = AO_SetPowerOnValue(mHandle, 0)

    End Sub
    Private Sub cmdSetPower1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetPower1.Click

        ret = AO_SetPowerOnValue(mHandle, 1)

    End Sub
    Private Sub cmdSetPower2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetPower2.Click

        ret = AO_SetPowerOnValue(mHandle, 2)

    End Sub
    Private Sub cmdSetPower3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetPower3.Click

        ret = AO_SetPowerOnValue(mHandle, 3)

    End Sub

    ''' <summary>
    ''' Writes one range and one slew rate for all four channels at once, by copying each index into
    ''' four consecutive bytes.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click

        Dim index As Byte
        ' Text typed into a combo that is no entry of its list leaves it with no selection (-1).
        If cmbOutputRange0.SelectedIndex < 0 Or cmoSlewRate.SelectedIndex < 0 Then
            MsgBox("Please Select the Output Range and Slew Rate!", MsgBoxStyle.Information, "System Message")
            Exit Sub
        End If
        index = cmoSlewRate.SelectedIndex

        Dim configBuf(12) As Byte

        ' For example, range index 1 with slew index 2 (the "0.25" entry of that list) gives bytes
        ' 1,1,1,1,2,2,2,2,3 followed by four zeros.
        configBuf(0) = cmbOutputRange0.SelectedIndex
        configBuf(1) = cmbOutputRange0.SelectedIndex
        configBuf(2) = cmbOutputRange0.SelectedIndex
        configBuf(3) = cmbOutputRange0.SelectedIndex

        configBuf(4) = cmoSlewRate.SelectedIndex
        configBuf(5) = cmoSlewRate.SelectedIndex
        configBuf(6) = cmoSlewRate.SelectedIndex
        configBuf(7) = cmoSlewRate.SelectedIndex

        configBuf(8) = 3

        ret = AO_SetConfig(mHandle, configBuf(0))

    End Sub


    ''' <summary>
    ''' Sends the checkbox state as alarmMode (Unchecked 0, Checked 1, Indeterminate 2) together
    ''' with the timer value, in one call.
    ''' </summary>
    Private Sub cmdWUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWUpdate.Click
        Dim alarmMode As Byte
        Dim wdTime As Double

        alarmMode = chkWatchDog.CheckState
        ' CDbl raises an exception if the text is not a number, including the designer's default
        ' single space, so such text is refused first.
        If Not IsNumeric(txtWdTimer.Text) Then
            MsgBox("Please Input a Number!", MsgBoxStyle.Information, "System Message")
            Exit Sub
        End If
        wdTime = CDbl(txtWdTimer.Text)

        ret = SYS_SetWatchDogConfig(mHandle, alarmMode, wdTime)

    End Sub
    ''' <summary>
    ''' Only these three controls are disabled here; cmdOpen_Click is what enables them.
    ''' </summary>
    Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' With the handle at 0, closing before any successful open or after Close skips SYS_Release.
        mHandle = 0

        cmdUpdate.Enabled = False
        cmdWUpdate.Enabled = False

        txtWdTimer.Enabled = False

    End Sub
    ''' <summary>
    ''' Releases an open handle when the form goes away. Unlike cmdClose_Click, it leaves the
    ''' watchdog checkbox untouched, so no disable call is made before the release, and mHandle is
    ''' not reset.
    ''' </summary>
    Private Sub Form2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If mHandle > 0 Then
            Call SYS_Release(mHandle)
        End If
    End Sub
    ''' <summary>
    ''' Timer1 is turned on in cmdOpen_Click and off in cmdClose_Click. Each tick reads all four
    ''' outputs in one call and shows elements 0 to 3.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim AOConfig(4) As Double

        ret = AO_GetAO(mHandle, 255, AOConfig(0))

        txtAO0.Text = CStr(AOConfig(0))
        txtAO1.Text = CStr(AOConfig(1))
        txtAO2.Text = CStr(AOConfig(2))
        txtAO3.Text = CStr(AOConfig(3))

    End Sub
End Class
