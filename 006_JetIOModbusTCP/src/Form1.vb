Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Friend Class Form1
	Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------------------------
    '	Program Title  : JetIO_ModbusTCP
    '	Program Name   : Form1.vb
    '   CheckPoint1    : Form Initial
    '                     -Device Information
    '                                -IP Addr.: Enter IP of I-7188ET
    '                                -Time Out(ms) : Set waiting response time,default=200
    '                                -Retry Count  : Set re-send command times.default=2
    '                                - Click Open : open ethernet system,then will make connection
    '                                               with I-7188ET. 
    '                                - Click Close : Click it if you want to turn off system
    '                     -Command Terminal
    '                                -You must click open for you can read or write command from
    '                                 I-7188
    '   CheckPoint2    : Command Terminal
    '                     - Command
    '                                   01 COIL STATUS       : It's possible to read and write to
    '                                                          coil.
    '                                   02 INPUT STATUS      : It's just only for read.
    '                                   03 HOLDING REGISTER  : It's possible to read and write to
    '                                                          register.
    '                                   04 INPUT REGISTER    : It's just only for read.                              
    '                      - Offset : register location
    '					   - Value  : Read or write the register's value
    '----------------------------------------------------------------------------------------
    '  Declare variables of this program
    '-----------------------------------
    Public Handle_Renamed As Integer
    Public byRet As Integer

    '-----------------------------------------------------------------------------------------
    '  Sub      : cmdClose_Click()
    '  Purpose  : Susbroutine is called for close the connection with I-7188ET        
    '  Called by: 
    '  Calls    : SYS_Release()
    '-----------------------------------------------------------------------------------------
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Dim nRet As Integer
        nRet = SYS_Release(Handle_Renamed)
        ' Only the low byte of the return code is compared and shown; higher bits are ignored here
        ' and in the read and write handlers.
        If (nRet And &HFF) = ERROR_SUCCESS Then

            Handle_Renamed = 0
            MsgBox("Success!Close Ethernet", MB_ICONINFORMATION + MB_OK, "System Message")
            ' Disable this command button
            '----------------------------
            cmdOpen.Enabled = True
            ' After closing, reads and writes are blocked until Open succeeds again. The address
            ' box stays editable.
            cmdClose.Enabled = False
            cmdRead.Enabled = False
            cmdWrite.Enabled = False
            txtCmd.Enabled = False
            Offset.Enabled = False
            txtResponse.Enabled = False
            txtTimeOut.Enabled = False
            txtRetry.Enabled = False
        Else
            MsgBox("Incorrect!Please check IP Address!!", MB_ICONSTOP + MB_OK, "System Message")
        End If
    End Sub

	'-----------------------------------------------------------------------------------------
	'  Sub      : cmdRead_Click()
	'  Purpose  : Susbroutine is called for send read command to I-7188ET        
	'  Called by: 
	'  Calls    : SYS_ReadDiscreteModuleValues()
	'             SYS_ReadModuleValues()
	'-----------------------------------------------------------------------------------------
    Private Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click
        Dim byValue As Byte
        Dim wValue As Short
        Dim nRet, nModID, nOffset As Integer

        ' Empty or non-numeric offset text makes CInt raise an exception before any call is made;
        ' it is reported in the value box.
        On Error GoTo IllegalOffset
        nOffset = CInt(Offset.Text)
        txtResponse.Text = ""

        nModID = 1000 '----> Modbus/TCP need not to set the Module ID,but for API-Friendly is
        'going to set 1000.

        GetItemData(txtCmd, txtCmd.SelectedIndex)
        If txtCmd.SelectedIndex = 0 Then
            ' Index 0 is "01 COIL STATUS" and passes type 0. Index 1 is "02 INPUT STATUS" and
            ' passes type 1.
            nRet = SYS_ReadDiscreteModuleValues(Handle_Renamed, 0, nOffset, byValue, 1, 1)
        ElseIf txtCmd.SelectedIndex = 1 Then
            nRet = SYS_ReadDiscreteModuleValues(Handle_Renamed, 1, nOffset, byValue, 1, 1)
        ElseIf txtCmd.SelectedIndex = 2 Then
            ' Index 2 is "03 HOLDING REGISTER" and passes type 3. Index 3 is "04 INPUT REGISTER"
            ' and passes type 4. Keep each code paired with its item text if the list changes.
            nRet = SYS_ReadModuleValues(Handle_Renamed, 3, nOffset, wValue, 1, 1)
        Else
            nRet = SYS_ReadModuleValues(Handle_Renamed, 4, nOffset, wValue, 1, 1)
        End If
        ' Coil and input status reads fill only byValue, so the byte is copied into wValue and one
        ' display path serves all four types.
        If txtCmd.SelectedIndex < 2 Then wValue = byValue

        ' Check result and move data into a ASCII string
        '---------------------------------------
        If (nRet And &HFF) = ERROR_SUCCESS Then
            txtResponse.Text = CStr(wValue)
        Else
            txtResponse.Text = "Error!(ErrorCode=" & CStr(nRet And &HFF) & ")"
        End If
        Exit Sub
IllegalOffset:
        txtResponse.Text = "Error!Please check Offset!"
    End Sub

    '-----------------------------------------------------------------------------------------
    '  Sub      : cmdWrite_Click()
    '  Purpose  : Susbroutine is called for send write command to I-7188ET
    '  Called by: 
    '  Calls    :  SYS_WriteDiscreteModuleValues()
    '              SYS_WriteModuleValues()
    '-----------------------------------------------------------------------------------------
    Private Sub cmdWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWrite.Click
        Dim nRet, nModID, nOffset As Integer
        Dim nIllegal As Byte

        nIllegal = 0
        ' An offset or value that does not convert (empty, not numeric, or a coil value over 255)
        ' is reported in the value box instead of being written.
        On Error GoTo IllegalValue
        nOffset = CInt(Offset.Text)
        ' Anything over 10 characters is taken to be a message left by an earlier read or write,
        ' not a number, so it is replaced with "0" before conversion. For example, "Fail to write!
        ' Read Only!" has 25 characters, so the next write sends 0.
        If Len(txtResponse.Text) > 10 Then txtResponse.Text = "0"
        nModID = 1000 '----> Modbus/TCP need not to set the Module ID,but for API-Friendly is
        'going to set 1000.

        GetItemData(txtCmd, txtCmd.SelectedIndex)
        If (txtCmd.SelectedIndex = 0) Then
            '----> 01 COIL STATUS:see explanation above 
            nRet = SYS_WriteDiscreteModuleValues(Handle_Renamed, nOffset, CByte(txtResponse.Text), 1, 1, 0)
        ElseIf (txtCmd.SelectedIndex = 2) Then
            '----> 03 HOLDING REGISTER:see explanation above

            nRet = SYS_WriteModuleValues(Handle_Renamed, nOffset, CShort(txtResponse.Text), 1, 1, 0)
        Else
            nIllegal = 1
        End If
        ' Write value and set return accordingly
        '---------------------------------------

        If ((nRet And &HFF) <> ERROR_SUCCESS) And (nIllegal <> 1) Then
            txtResponse.Text = "Error!(ErrorCode=" & CStr(nRet And &HFF) & ")"
        ElseIf (nIllegal = 1) Then
            txtResponse.Text = "Fail to write! Read Only!"
        End If
        Exit Sub
IllegalValue:
        txtResponse.Text = "Error!Please check Offset and Value!"
    End Sub

    '-----------------------------------------------------------------------------------------
    '  Sub      : cmdOpen_Click()
    '  Purpose  : Susbroutine is called when User need to connect with I-7188ET
    '  Called by: Open the form
    '  Calls    : SYS_Install()
    '-----------------------------------------------------------------------------------------
    Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
        ' Open the Ethernet connection
        '---------------------------------

        Dim nRet As Integer
        nRet = SYS_Install(Handle_Renamed, IPAddress.Text)

        'Data Check
        '-----------
        If (nRet And &HFF) = ERROR_SUCCESS Then

            MsgBox("Success!Open Ethernet", MB_ICONINFORMATION + MB_OK, "System Message")
            ' Disable this command button
            '----------------------------
            cmdOpen.Enabled = False
            cmdClose.Enabled = True
            cmdRead.Enabled = True
            cmdWrite.Enabled = True
        Else
            MsgBox("Incorrect!Please check IP Address!!", MB_ICONSTOP + MB_OK, "System Message")
            ' On failure the input fields stay disabled, so they are enabled only after a
            ' successful open.
            Exit Sub
        End If

        txtCmd.Enabled = True
        Offset.Enabled = True
        txtResponse.Enabled = True
        IPAddress.Enabled = True
        txtTimeOut.Enabled = True
        txtRetry.Enabled = True



    End Sub

    '-----------------------------------------------------------------------------------------
    '  Function : Form_Terminate_Renamed()
    '  Purpose  : This function is called when the form is disposed
    '  Called by: Dispose()
    '  Calls    : SYS_Release()
    '-----------------------------------------------------------------------------------------
    Private Sub Form_Terminate_Renamed()
        ' general shutdown tasks to close ports and other housekeeping go here
        '---------------------------------------------------------------

        If Handle_Renamed Then
            SYS_Release(Handle_Renamed)

        End If
    End Sub

    '-----------------------------------------------------------------------------------------
    '  SUB      : Form1.Form1_Load()
    '  Purpose  : Susbroutine is called when Program is started
    '-----------------------------------------------------------------------------------------

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Starting at zero lets the close and dispose paths skip SYS_Release when Open was never
        ' used.
        Handle_Renamed = 0
        cmdRead.Enabled = False
        cmdWrite.Enabled = False
        ' Selecting the first item means SelectedIndex is never -1 in the handlers. With -1 a read
        ' would fall through to the last branch.
        txtCmd.SelectedIndex = 0
    End Sub

    '-----------------------------------------------------------------------------------------
    '  SUB      : form closing 
    '  Purpose  : Susbroutine is called when i click the (x) form close button
    '  calls    : SYS_Release()
    '-----------------------------------------------------------------------------------------

    Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' if the form is being closed by user command, instead of program closure or because the
        ' user might been closed the form before then the system might become unstable and crash.
        '-----------------------------------------------------------------------------------------
        If Handle_Renamed Then
            SYS_Release(Handle_Renamed)
            Handle_Renamed = 0

        End If
    End Sub

End Class
