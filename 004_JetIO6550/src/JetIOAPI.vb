' Declares the system-level native entry points used alongside the I/O module declarations.
' SYS_Install takes an address string and writes a session handle through its ByRef phHandle, the
' other functions take that handle, and SYS_Release receives the same handle. Between those calls
' the functions cover password, watchdog, module identity and raw reads and writes of module
' values.
Option Strict Off
Option Explicit On

Friend Module JetIOAPI
	
	Public Declare Function SYS_Install Lib "JetIOAPIr.dll" (ByRef phHandle As Integer, ByVal lpszAddress As String) As Integer
	Public Declare Function SYS_Release Lib "JetIOAPIr.dll" (ByVal hHandle As Integer) As Integer
	Public Declare Function SYS_GetPassword Lib "JetIOAPIr.dll" (ByVal hHandle As Integer, ByRef ptPassWd As JETIO_PASSWORD) As Integer
	Public Declare Function SYS_SetPassword Lib "JetIOAPIr.dll" (ByVal hHandle As Integer, ByRef ptPassWd As JETIO_PASSWORD) As Integer
	Public Declare Function SYS_ResotreCoeff Lib "JetIOAPIr.dll" (ByVal hHandle As Integer) As Integer
	Public Declare Function SYS_EnableWatchDog Lib "JetIOAPIr.dll" (ByVal Handle As Integer) As Integer
	Public Declare Function SYS_DisableWatchDog Lib "JetIOAPIr.dll" (ByVal Handle As Integer) As Integer
	''' <summary>
	''' The setter takes a Byte flag and a Double timer by value, while SYS_GetWatchDogConfig
	''' returns the same two types through ByRef parameters.
	''' </summary>
	Public Declare Function SYS_SetWatchDogConfig Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByVal bEnabled As Byte, ByVal dblWDTimer As Double) As Integer
	Public Declare Function SYS_GetWatchDogConfig Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByRef pbEnabled As Byte, ByRef pdblWDTimer As Double) As Integer
	Public Declare Function SYS_ResetWatchDog Lib "JetIOAPIr.dll" (ByVal Handle As Integer) As Integer
	Public Declare Function SYS_GetModuleName Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByVal pszModuleName As String, ByVal nSize As Integer) As Integer
	Public Declare Function SYS_GetModuleFirmware Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByVal pszFirmwareVersion As String, ByVal nSize As Integer) As Integer
	Public Declare Function SYS_GetResetStatus Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByRef pwVal As Short) As Integer
	''' <summary>
	''' pcbData and pcwData are ByRef single elements, so the native side receives an address. The
	''' size and count values travel alongside as separate Integers.
	''' </summary>
	Public Declare Function SYS_ReadDiscreteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal byType As Byte, ByVal nAddr As Integer, ByRef pcbData As Byte, ByVal cbSize As Integer, ByVal bitCount As Integer) As Integer
	Public Declare Function SYS_ReadModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal byType As Byte, ByVal nAddr As Integer, ByRef pcwData As Short, ByVal cwSize As Integer, ByVal wordCount As Integer) As Integer
	
	''' <summary>
	''' Unlike the read functions, the write functions take no byType and add an Integer bBroadcast
	''' flag.
	''' </summary>
	Public Declare Function SYS_WriteDiscreteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal nAddr As Integer, ByRef pcbData As Byte, ByVal cbSize As Integer, ByVal bitCount As Integer, ByVal bBroadcast As Integer) As Integer
	Public Declare Function SYS_WriteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal nAddr As Integer, ByRef pcwData As Short, ByVal cwSize As Integer, ByVal wordCount As Integer, ByVal bBroadcast As Integer) As Integer
	
	
	''' <summary>
	''' Password exchanged with SYS_GetPassword and SYS_SetPassword: a flag byte followed by a fixed
	''' byte buffer.
	''' </summary>
	Public Structure JETIO_PASSWORD
		Public bEnabled As Byte
		''' <summary>
		''' Upper bound 7 means eight bytes, which agrees with SizeConst:=8, so the marshaler copies
		''' exactly eight bytes inline.
		''' </summary>
		<VBFixedArray(7), MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public szPasswd() As Byte
		
		Public Sub Initialize()
			' Run before marshaling. Without it szPasswd is Nothing; ReDim with bound 7 allocates
			' the eight bytes SizeConst expects.
			ReDim szPasswd(7)
		End Sub
	End Structure
	
	
End Module
