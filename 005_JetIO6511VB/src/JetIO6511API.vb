''' <summary>
''' Friend declarations that map thermocouple-module calls onto the native JetIO6511r.dll:
''' cold-junction compensation, SNMP trap settings, input range, analog readings and channel status.
''' Each call takes a session handle first and returns an Integer result, with read values coming
''' back through ByRef parameters.
''' </summary>
Friend Module JetIO6511API
    'get current CJC absolute voltage
    Declare Function TC_GetCJCValue Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByRef pdblVoltage As Double) As Integer

    'set offset of CJC thermocouple
    Declare Function TC_SetCJCOffset Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByVal dbOffset As Double) As Integer

    'calibrate CJC thermocouple
    Declare Function TC_CalibrateCJC Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer) As Integer

    'SNMP trap message of each channel for defining sending how much times
    Declare Function TC_SetSnmpTrapCount Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByVal byCount As Byte) As Integer

    ''' <summary>
    ''' Reads back the count that TC_SetSnmpTrapCount writes, into a ByRef byte.
    ''' </summary>
    Declare Function TC_GetSnmpTrapCount Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByRef pbyCount As Byte) As Integer

    Declare Function TC_SetSnmpTrapIP Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByVal byChId As Byte, _
        ByVal lpszIP As String) As Integer

    ''' <summary>
    ''' Has the same parameter list as TC_SetSnmpTrapIP, so the address goes through the string
    ''' argument rather than a ByRef value.
    ''' </summary>
    Declare Function TC_GetSnmpTrapIP Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByVal byChId As Byte, _
        ByVal lpszIP As String) As Integer

    Declare Function TC_ResetSnmpTrap Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer) As Integer

    ' get/set input range
    Declare Function TC_GetInputRange Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByRef pbyIR As Byte) As Integer

    Declare Function TC_SetInputRange Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByVal byIR As Byte) As Integer

    ' get AI values
    Declare Function TC_GetAI Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByVal byChId As Byte, _
        ByRef pdblAI As Double) As Integer

    ' get/set channel status
    Declare Function TC_GetChannelStatus Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByRef pbyStatus As Byte) As Integer

    ''' <summary>
    ''' TC_GetChannelStatus fills one byte and takes no channel argument, whereas this call
    ''' addresses a single channel through byChId.
    ''' </summary>
    Declare Function TC_SetChannelStatus Lib _
        "JetIO6511r.dll" ( _
        ByVal hSession As Integer, _
        ByVal byChId As Byte, _
        ByVal byStatus As Byte) As Integer

End Module
