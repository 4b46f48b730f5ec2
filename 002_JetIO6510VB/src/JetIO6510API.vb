''' <summary>
''' Declarations for JetIO6510r.dll. Every function returns an Integer status code and takes the
''' session handle as a 32-bit Integer, the same type SYS_Install in JetIOAPI writes through
''' phHandle. These Declare statements have no Ansi, Unicode or Auto modifier, so String
''' arguments are marshaled as ANSI.
''' </summary>
Module JetIO6510API
  ' ======================================================================
    ' AI_GetAI - Gets the value in engineering units of an input channel
    ' ======================================================================
    ' Parameters
    '   hSession - [in] Session handle
    '   byChId - [in] Input channel
    '   pdblAI - [in] Value in engineering units
    ' ======================================================================
    Public Declare Function AI_GetAI Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByVal byChId As Byte, ByRef pdblAI As Double) As Integer

    ' ======================================================================
    ' AI_GetChannelStatus - Gets the status of each input channel
    ' ======================================================================
    ' Parameters
    '   hSession - [in] Session handle
    '   pbyStatus - [out] One byte with bit set for each channel
    '     0: Disabled
    '     1: Enabled
    ' ======================================================================
    Public Declare Function AI_GetChannelStatus Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByRef pbyStatus As Byte) As Integer

    ' ======================================================================
    ' AI_SetChannelStatus - Sets the status of the selected channel
    ' ======================================================================
    ' Parameters
    '   hSession - [in] Session handle
    '   byChId - [in] Input channel
    '   byStatus - [in] Channel Status
    '     0: Disabled
    '     1: Enabled
    ' ======================================================================
    Public Declare Function AI_SetChannelStatus Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByVal byChId As Byte, ByVal byStatus As Byte) As Integer

    ' ======================================================================
    ' AI_SetSnmpTrapCount - Sets the start address of the SNMP traps
    ' ======================================================================
    ' Parameters
    '   hSession - [in] Session handle
    '   byChId - [in] Input channel
    ' ======================================================================
    Public Declare Function AI_SetSnmpTrapCount Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByVal byChId As Byte) As Integer

    ' ======================================================================
    ' AI_GetSnmpTrapCount - Gets the number of SNMP traps
    ' ======================================================================
    ' Parameters
    '   hSession - [in] Session handle
    '   pbyCount - [in] Number of SNMP traps
    ' ======================================================================
    Public Declare Function AI_GetSnmpTrapCount Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByRef pbyCount As Byte) As Integer

    ' ======================================================================
    ' AI_SetSnmpTrapIP - Sets a specific IP address in the SNMP trap
    ' ======================================================================
    ' Parameters
    '   hSession - [in] Session handle
    '   byChId - [in] Input channel
    '   lpszIP - [in] SNMP trap IP address
    ' ======================================================================
    Public Declare Function AI_SetSnmpTrapIP Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByVal byChId As Byte, ByVal lpszIP As String) As Integer

    ' ======================================================================
    ' AI_GetSnmpTrapIP - Gets a specific IP address in the SNMP trap
    ' ======================================================================
    ' Parameters
    '   hSession - [in] Session handle
    '   byChId - [in] Input channel
    '   lpszIP - [in] SNMP trap IP address
    ' ======================================================================
    Public Declare Function AI_GetSnmpTrapIP Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByVal byChId As Byte, ByVal lpszIP As String) As Integer
    ' ======================================================================
    ' AI_ResetSnmpTrap - Resets the start address and count of the SNMP trap
    ' ======================================================================
    Public Declare Function AI_ResetSnmpTrap Lib "JetIO6510r.dll" (ByVal hSession As Integer) As Integer

    ' ======================================================================
    ' I6510_ALARM_INFO structure
    ' ======================================================================
    Structure I6510_ALARM_INFO

        ''' <summary>
        ''' The field order and types fix the native layout under default sequential marshaling.
        ''' byAlarmStatus is at offset 0, byAlarmMode at 1, then two padding bytes,
        ''' dwAlarmAction at 4, byMask at 8 and byResult at 9, for 12 bytes in all with trailing
        ''' padding. Reordering, removing or resizing a field shifts every later offset.
        ''' </summary>
        Public byAlarmStatus As Byte
        ''' <summary>
        ''' Holds 0x01 for the high limit or 0x02 for the low limit. The limit values themselves
        ''' are set per channel with AI_SetAlarmLimits.
        ''' </summary>
        Public byAlarmMode As Byte
        ''' <summary>
        ''' Integer is 32 bits, which leaves room for digital outputs in bits 0 to 7 and relays
        ''' from bit 8 up. Driving DO0 and Relay1 together gives 0x00000001 Or 0x00000200 =
        ''' 0x00000201.
        ''' </summary>
        Public dwAlarmAction As Integer
        ''' <summary>
        ''' Bit n selects channel n, so selecting only channel 3 gives 0x08 and selecting
        ''' channels 0 and 1 gives 0x03.
        ''' </summary>
        Public byMask As Byte
        ''' <summary>
        ''' Bit n reports channel n and is read back after AI_GetAlarmInfo, so a value of 0x10
        ''' points at channel 4.
        ''' </summary>
        Public byResult As Byte

    End Structure

    ' ======================================================================
    ' AI_GetAlarmInfo - Gets the value of an input channel alarm
    ' ======================================================================
    ' Parameters
    '   hSession   - [in] Session handle
    '   pAlarmInfo - [out] I6510_ALARM_INFO structure
    ' ======================================================================
    Public Declare Function AI_GetAlarmInfo Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByRef pAlarmInfo As I6510_ALARM_INFO) As Integer

    ' ======================================================================
    ' AI_SetAlarmInfo - Sets the value of an input channel alarm
    ' ======================================================================
    ' Parameters
    '   hSession   - [in] Session handle
    '   pAlarmInfo - [in] I6510_ALARM_INFO structure
    '     byAlarmStatus
    '        bit0, bit1, bit2, bit3 ...  ...bit7 refer to channel0-channel7
    '         0: disabled
    '         1: enabled
    '     byAlarmMode
    '       0x01 - '>limit' alarm
    '       0x02 - '<limit' alarm
    '     dwAlarmAction
    '         DO0 -- 0x00000001    DO3 -- 0x00000008  ... ...  DOn ----2的n次方
    '         Relay0 -- 0x00000100  Relay3 -- 0x00000800 ... ...  Relayn ----2的（n+8）次方
    '     byMask
    '         bit0~bit7 refer to channel0-channel7
    '         if channel n is set. set  byMask bit0~bit7 field n
    '     byResult
    '         bit0~bit7 refer to channel0-channel8
    ' ======================================================================
    Public Declare Function AI_SetAlarmInfo Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByRef pAlarmInfo As I6510_ALARM_INFO) As Integer

    ' ======================================================================
    ' AI_SetAlarmLimits - Sets the limits for the alarm of the selected channel
    ' ======================================================================
    ' Parameters
    '   hSession    - [in] Session handle
    '   byChId      - [in] Input channel
    '   dblHiVal    - [in] High Limit value
    '   dblLoVal    - [in] Low Limit value
    ' ======================================================================
    Public Declare Function AI_SetAlarmLimits Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByVal byChId As Byte, ByVal dblHiVal As Double, ByVal dblLoVal As Double, ByVal byLimitsMask As Byte) As Integer
    ''' <summary>
    ''' Both limits come back through ByRef Doubles, so pass variables. A constant or expression
    ''' is copied into a temporary, and the result is lost. The matching Set call also takes
    ''' byLimitsMask, which has no counterpart here.
    ''' </summary>
    Public Declare Function AI_GetAlarmLimits Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByVal byChId As Byte, ByRef pdblHiVal As Double, ByRef pdblLoVal As Double) As Integer
    ''' <summary>
    ''' There is no channel argument, so one range code is read for the whole module rather than
    ''' per channel.
    ''' </summary>
    Public Declare Function AI_GetInputRange Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByRef pbyIR As Byte) As Integer
    ''' <summary>
    ''' Takes the same single byte that AI_GetInputRange returns, so a code read back can be
    ''' written back unchanged.
    ''' </summary>
    Public Declare Function AI_SetInputRange Lib "JetIO6510r.dll" (ByVal hSession As Integer, ByVal byIR As Byte) As Integer
End Module
