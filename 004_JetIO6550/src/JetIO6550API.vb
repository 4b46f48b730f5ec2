' Declares the constants, native entry points and marshaled structures for a digital I/O device,
' which the constants give 14 inputs and 8 outputs. Every function takes an Integer session handle
' first and returns an Integer status. SYS_Install in the companion module writes such a handle
' through its ByRef parameter. Settings travel in structures passed ByRef, and their arrays exist
' only after Initialize runs, so each structure must be initialized before it goes to a Get or Set
' call. Option Strict Off lets callers pass Integer values to Byte and Short parameters without
' explicit conversion.
Option Strict Off
Option Explicit On

Friend Module JetIO6550API
	
    '/* Digital Inputs */
    Public Const I6550_DI_NUM As Short = 14
    '/* Digital Outputs */
    Public Const I6550_DO_NUM As Short = 8
	
    '/* Digital Input Modes */
    Public Const DI_MODE_DI As Short = 0 '/* DI working in DI mode */
    Public Const DI_MODE_COUNTER As Short = 1 '/* DI working in Counter mode */
	
	''' <summary>
	''' Values 0 to 5 run consecutively up to DI_INFO_WORD_COUNT, which sizes
	''' I6550_COUNTER_INFO.wValues. ReDim with bound 6 yields indexes 0 through 6, so each of these
	''' values is a valid position in that array.
	''' </summary>
	Public Const DI_COUNTER_STATUS As Short = 0
	Public Const DI_COUNTER_OVER_STATUS As Short = 1
	Public Const DI_COUNTER_TRIGGER_MODE As Short = 2
	Public Const DI_COUNTER_POWERON_STATUS As Short = 3
	Public Const DI_COUNTER_SAFE_STATUS As Short = 4
	Public Const DI_COUNTER_CLEAR_VALUE As Short = 5
	Public Const DI_INFO_WORD_COUNT As Short = 6
	
    '/* Digital Output Modes */
    Public Const DO_MODE_DO As Short = 0 '/* DO work in DO mode */
    Public Const DO_MODE_PULSE As Short = 1 '/* DO work in Pulse mode */
	
	''' <summary>
	''' Values 0 to 4 run consecutively up to DO_INFO_WORD_COUNT, which sizes
	''' I6550_PULSE_INFO.wValues. Bound 5 yields indexes 0 through 5, so each value fits that array.
	''' </summary>
	Public Const DO_PULSE_STATUS As Short = 0
	Public Const DO_PULSE_POWERON_STATUS As Short = 1
	Public Const DO_PULSE_SAFE_STATUS As Short = 2
	Public Const DO_POWERON_STATUS As Short = 3
	Public Const DO_SAFE_STATUS As Short = 4
	Public Const DO_INFO_WORD_COUNT As Short = 5
	
    '/* Logic Rule numbers */
    Public Const I6550_RULE_COUNT As Short = 8
	
    '/* Logic IF condition numbers */
    Public Const I6550_RULE_CONDI_COUNT As Short = 4
	
    '/* Logic THEN actions */
    Public Const LOGIC_ACT_ON As Short = 0 '/* Turn on DO */
    ''' <summary>
    ''' The action codes 0 through 6 are the values stored in I6550_LOGIC_RULE_THEN.byAct, and they
    ''' match the list in that field's comment.
    ''' </summary>
    Public Const LOGIC_ACT_OFF As Short = 1 '/* Turn off DO */
    Public Const LOGIC_ACT_CNT_RESET As Short = 2 '/* Reset DI counter */
    Public Const LOGIC_ACT_PLS_START As Short = 3 '/* Start DO pulse output */
    Public Const LOGIC_ACT_PLS_STOP As Short = 4 '/* Stop DO pulse output */
    Public Const LOGIC_ACT_SNMP_TRAP As Short = 5 '/* Send SNMP trap */
    Public Const LOGIC_ACT_AO_OUT As Short = 6 '/* Set AO value */	
	
    '/* Logic Rule Relation */
    Public Const LOGIC_RULE_REL_OR As Short = 0
    Public Const LOGIC_RULE_REL_AND As Short = 1
	
	''' <summary>
	''' I6550_PPIO_ENABLED and I6550_PPIO_TYPE_CONNECT_OPT are both 1, and I6550_PPIO_ROLE and
	''' I6550_PPIO_TYPE_VAULE are both 2, so a value alone does not show which group it came from.
	''' The three TYPE names match the three I6550_PPIO_* structures at the end of the module.
	''' </summary>
	Public Const I6550_PPIO_FIRMVER As Short = -3579 '/* read only */
	Public Const I6550_PPIO_RULE_COUNT As Short = 7 '/* read only */
	Public Const I6550_PPIO_ENABLED As Short = 1
	Public Const I6550_PPIO_ROLE As Short = 2
	Public Const I6550_PPIO_TYPE_CONNECT_OPT As Short = 1
	Public Const I6550_PPIO_TYPE_VAULE As Short = 2
	Public Const I6550_PPIO_TYPE_STATUS As Short = 3
	
	''' <summary>
	''' Each Declare binds lazily: the DLL is located and loaded on the first call, so a missing DLL
	''' surfaces as DllNotFoundException at that call rather than at startup. String parameters
	''' marshal as ANSI, the default for Declare without a charset modifier.
	''' </summary>
	Public Declare Function DIO_SetDefault Lib "JetIO6550r.dll" (ByVal HANDLE As Integer) As Integer		
	''' <summary>
	''' pbDIs and pbDOs are ByRef single bytes, so the native side writes through an address and the
	''' caller reads the results from its own variables after the call.
	''' </summary>
	Public Declare Function DIO_GetDIO Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByRef pbDIs As Byte, ByRef pbDOs As Byte) As Integer
	Public Declare Function DIO_SetDOs Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal bDOs As Byte) As Integer
	Public Declare Function DIO_SetDO Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byBitPos As Byte, ByVal bDO As Integer) As Integer
	Public Declare Function DIO_GetDIMode Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByRef pwMode As Short) As Integer
	Public Declare Function DIO_SetDIMode Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal wMode As Short) As Integer
	''' <summary>
	''' ptCntInfo is ByRef so the call can fill wValues and byResult in place. Run Initialize on the
	''' structure first so that wValues is allocated.
	''' </summary>
	Public Declare Function DIO_GetCounterInfo Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByRef ptCntInfo As I6550_COUNTER_INFO) As Integer
	Public Declare Function DIO_SetCounterInfo Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByRef ptCntInfo As I6550_COUNTER_INFO) As Integer
	Public Declare Function DIO_GetCounterValue Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byChId As Byte, ByRef pdwValue As Integer) As Integer
	Public Declare Function DIO_GetDOMode Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByRef pwMode As Short) As Integer
	Public Declare Function DIO_SetDOMode Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal wMode As Short) As Integer
	Public Declare Function DIO_GetPulseInfo Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByRef ptPulseInfo As I6550_PULSE_INFO) As Integer
	Public Declare Function DIO_SetPulseInfo Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByRef ptPulseInfo As I6550_PULSE_INFO) As Integer
	Public Declare Function DIO_GetPulseOutputCount Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byChId As Byte, ByRef pdwCount As Integer) As Integer
	Public Declare Function DIO_SetPulseOutputCount Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byChId As Byte, ByVal dwCount As Integer) As Integer
	Public Declare Function DIO_GetPulseFreq Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byChId As Byte, ByRef pdwFreq As Integer) As Integer
	Public Declare Function DIO_SetPulseFreq Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byChId As Byte, ByVal nType As Integer, ByVal dwFreq As Integer) As Integer
	
	Public Declare Function DIO_SetSnmpTrapCount Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byChId As Byte) As Integer
	Public Declare Function DIO_GetSnmpTrapCount Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByRef pbyCount As Byte) As Integer
	Public Declare Function DIO_SetSnmpTrapIP Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byChId As Byte, ByVal lpszIP As String) As Integer
	Public Declare Function DIO_GetSnmpTrapIP Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byChId As Byte, ByVal lpszIP As String) As Integer
	Public Declare Function DIO_ResetSnmpTrap Lib "JetIO6550r.dll" (ByVal HANDLE As Integer) As Integer
	
	Public Declare Function DIO_SetSnmpTrapIpHelper Lib "JetIO6550r.dll" (ByVal hSession As Integer, ByVal byChId As Byte, ByVal lpszIP As String, ByVal nOffset As Short) As Integer
	Public Declare Function DIO_GetSnmpTrapIpHelper Lib "JetIO6550r.dll" (ByVal hSession As Integer, ByVal byChId As Byte, ByVal lpszIP As String, ByVal nOffset As Short) As Integer
	
	Public Declare Function DIO_SetSafetyDO Lib "JetIO6550r.dll" (ByVal hSession As Integer) As Integer
	Public Declare Function DIO_SetPowerOnDO Lib "JetIO6550r.dll" (ByVal hSession As Integer) As Integer
	
	''' <summary>
	''' Both rule calls take the whole I6550_LOGIC_RULE ByRef. Its tIf, tThen and dummy arrays are
	''' Nothing until Initialize runs.
	''' </summary>
	Public Declare Function DIO_GetLogicRules Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byRuleId As Byte, ByRef pRules As I6550_LOGIC_RULE) As Integer
	Public Declare Function DIO_SetLogicRules Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal byRuleId As Byte, ByRef pRules As I6550_LOGIC_RULE) As Integer
	
	''' <summary>
	''' DIO_SetPPIO passes pOpts ByVal while DIO_GetPPIO passes it ByRef, so only the Get call can
	''' replace the object held in the caller's variable.
	''' </summary>
	Public Declare Function DIO_SetPPIO Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal nType As Short, ByVal pOpts As Object) As Integer
	Public Declare Function DIO_GetPPIO Lib "JetIO6550r.dll" (ByVal HANDLE As Integer, ByVal nType As Short, ByRef pOpts As Object) As Integer
	
	''' <summary>
	''' Counter settings exchanged with DIO_GetCounterInfo and DIO_SetCounterInfo. A new instance
	''' has wValues = Nothing until Initialize allocates it.
	''' </summary>
	Public Structure I6550_COUNTER_INFO
		<VBFixedArray(DI_INFO_WORD_COUNT)> Public wValues() As Short
		''' <summary>
		''' Following the bit list, setting only status and mode means byMask = 1 + 4 = 5.
		''' </summary>
		Public byMask As Byte 'In : Settings flag(bit0=status, bit1=over_status, bit2=mode, bit3=start_val)
		Public byResult As Byte 'Out : 0=normal, other=error
		
		Public Sub Initialize()
			' Bound 6 gives seven Short elements, indexes 0 to 6, which agrees with the
			' VBFixedArray attribute above.
			ReDim wValues(DI_INFO_WORD_COUNT)
		End Sub
	End Structure
	
	Public Structure I6550_PULSE_INFO
		<VBFixedArray(DO_INFO_WORD_COUNT)> Public wValues() As Short
		''' <summary>
		''' Following the bit list, setting both status and start_swon means byMask = 1 + 2 = 3.
		''' </summary>
		Public byMask As Byte 'In :Setting flag(bit0=status, bit1=start_swon)
		Public byResult As Byte 'Out : 0=normal, other=error
		
		Public Sub Initialize()
			' Bound 5 gives six Short elements, indexes 0 to 5.
			ReDim wValues(DO_INFO_WORD_COUNT)
		End Sub
	End Structure
	
	Public Structure I6550_LOGIC_RULE_THEN
		Public byDIOCh As Byte 'DIO Channel
		Public byAct As Byte 'Action,0=on,1=off,2=rst_cnt,3=start,4=stop,5=snmp_trap,6=AO_out
		Public byFlag As Byte 'Flag for AO setting, no used
		Public wSetAOValue As Short 'AO setting value
		''' <summary>
		''' Bound 3 gives four bytes, and they exist only after Initialize.
		''' </summary>
		<VBFixedArray(I6550_RULE_CONDI_COUNT - 1)> Public dummy() As Byte
		
		Public Sub Initialize()
			ReDim dummy(I6550_RULE_CONDI_COUNT - 1)
		End Sub
	End Structure
	
	''' <summary>
	''' One logic rule. Bound 4 gives five IF entries and five THEN entries (indexes 0 to 4),
	''' followed by timing, relation and enable fields.
	''' </summary>
	Public Structure I6550_LOGIC_RULE
		<VBFixedArray(I6550_RULE_CONDI_COUNT)> Public tIf() As I6550_LOGIC_RULE_IF 'IF conditions settings
		<VBFixedArray(I6550_RULE_CONDI_COUNT)> Public tThen() As I6550_LOGIC_RULE_THEN 'The same condition,three actions
		''' <summary>
		''' Short is signed with a maximum of 32767, so a larger time has to be stored as its
		''' wrapped value. For example, 40000 ms is held as 40000 - 65536 = -25536.
		''' </summary>
		Public wChkTime As Short 'ms, <65535, logic to check time of this setting
		Public wRelIf As Short 'If >1,the relation between conditions is and, else or
		Public byFlag As Byte 'enabled or disabled
		<VBFixedArray(I6550_RULE_CONDI_COUNT - 1)> Public dummy() As Byte
		
		Public Sub Initialize()
			' ReDim fills tThen with default I6550_LOGIC_RULE_THEN values whose own dummy arrays
			' stay Nothing. Call Initialize on each element if those bytes must exist.
			' I6550_LOGIC_RULE_IF has no array and needs no such step.
			ReDim tIf(I6550_RULE_CONDI_COUNT)
			ReDim tThen(I6550_RULE_CONDI_COUNT)
			ReDim dummy(I6550_RULE_CONDI_COUNT - 1)
		End Sub
	End Structure
	
	Public Structure I6550_LOGIC_RULE_IF
		Public dwSetCntValue As Integer 'Setting value for DI counter, only used if DI is configed as counter
		Public byDICh As Byte 'DI channel, only for condi_type determined,0~55
		Public byOp As Byte 'Operator : 0=on/H, 1=off/L, 2=chg/chg, 3>set_val, 4<set_val
		Public byFlag As Byte 'If >1, Use ai_val, else use dio_val
		Public wAIValue As Short 'AI value,no used
		Public dummy As Byte
	End Structure
	
	Public Structure I6550_PPIO_CONNECT_OPT
		Public dwSize As Integer
		Public dwFlags As Integer
		Public lpszAddr As String
	End Structure
	Public Structure I6550_PPIO_STATUS
		Public dwSize As Integer
		Public wDeviceId As Short
		Public wActive As Short
	End Structure
	public Structure I6550_PPIO_VALUE
		Public dwSize As Integer
		Public wDInp As Short
		Public wDOut As Short
	End Structure
	
	
End Module
