''' <summary>
''' Declares the entry points of the JetIO6512r.dll native library for one kind of I/O module. The
''' calls read an analog value per channel, enable or disable channels, get and set alarm settings
''' and per-channel high and low limits, configure SNMP trap targets and set the input range. Each
''' function takes an Int32 session handle and returns an Int32 status code. Results come back
''' through ByRef parameters, not through the return value.
''' </summary>
Module JetIO6512API

    ''' <summary>
    ''' The reading for channel byChId is written into the caller's Double. The Int32 return value
    ''' is only the call's status.
    ''' </summary>
    Public Declare Function RTD_GetAI Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByVal byChId As Byte, ByRef pdblAI As Double) As Int32
    ''' <summary>
    ''' There is no channel id here, so one status byte covers the module's channels. The setter
    ''' instead addresses a single channel through byChId.
    ''' </summary>
    Public Declare Function RTD_GetChannelStatus Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByRef pbyStatus As Byte) As Int32
    Public Declare Function RTD_SetChannelStatus Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByVal byChId As Byte, ByVal byStatus As Byte) As Int32

    ''' <summary>
    ''' The field order and field types fix the layout that is marshalled by reference to the native
    ''' code, so reordering or retyping fields changes what the library reads and writes.
    ''' </summary>
    Public Structure I6512_ALARM_INFO
        Public byAlarmStatus As Byte
        Public byAlarmMode As Byte
        Public dwAlarmAction As Int32
        Public byMask As Byte
        Public byResult As Byte
    End Structure

    Public Declare Function RTD_GetAlarmInfo Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByRef pAlarmInfo As I6512_ALARM_INFO) As Int32
    Public Declare Function RTD_SetAlarmInfo Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByRef pAlarmInfo As I6512_ALARM_INFO) As Int32

    Public Declare Function RTD_SetAlarmLimits Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByVal byChId As Byte, ByVal dblHiVal As Double, ByVal dblLoVal As Double, ByVal byLimitsMask As Byte) As Int32
    ''' <summary>
    ''' Unlike the setter, this takes no mask and returns both limits through the ByRef Doubles.
    ''' </summary>
    Public Declare Function RTD_GetAlarmLimits Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByVal byChId As Byte, ByRef pdblHiVal As Double, ByRef pdblLoVal As Double) As Int32

    ''' <summary>
    ''' The trap count is one byte for the module, while trap addresses are set and read per index
    ''' through byChId.
    ''' </summary>
    Public Declare Function RTD_SetSnmpTrapCount Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByVal byCount As Byte) As Int32
    Public Declare Function RTD_GetSnmpTrapCount Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByRef pbyCount As Byte) As Int32
    Public Declare Function RTD_SetSnmpTrapIP Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByVal byChId As Byte, ByVal lpszIP As String) As Int32
    Public Declare Function RTD_GetSnmpTrapIP Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByVal byChId As Byte, ByVal lpszIP As String) As Int32
    Public Declare Function RTD_ResetSnmpTrap Lib "JetIO6512r.dll" (ByVal hSession As Int32) As Int32

    ''' <summary>
    ''' The input range is a single byte for the whole module, with no channel id.
    ''' </summary>
    Public Declare Function RTD_GetInputRange Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByRef pbyIR As Byte) As Int32
    Public Declare Function RTD_SetInputRange Lib "JetIO6512r.dll" (ByVal hSession As Int32, ByVal byIR As Byte) As Int32

End Module
