' Declares the native functions of two DLLs for calls from VB, together with the structures those
' calls pass. SYS_Install writes an Integer handle for the address it is given. Every other
' function here takes an Integer handle or session as its first argument, and SYS_Release takes
' that handle to close it. The JetIO6520API functions read and write analog-output settings per
' channel, selected by a Byte channel ID. Each function returns an Integer status. ByRef arguments
' are buffers or variables that the native side fills in.
Imports System.Runtime.InteropServices

Module 	JetIO6520API
#Const UNICODE = 0
	Public Const I6520_CH_NUM As Short = 4

	' ///////////////////////////////////////////////////////////////////////
	' Declare Interface function
	Public Declare Function AO_SetConfig Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByRef pParams As Byte) As Integer
	Public Declare Function AO_GetConfig Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByRef pParams As Byte) As Integer
	''' <summary>
	''' The channel's value comes back through pdblAO, and the return value is the status.
	''' </summary>
	Public Declare Function AO_GetAO Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByVal byChId As Byte, ByRef pdblAO As Double) As Integer
	Public Declare Function AO_SetAO Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByVal byChId As Byte, ByVal dblAO As Double) As Integer
	Public Declare Function AO_GetPowerOnValue Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByVal byChId As Byte, ByRef pwVal As Short) As Integer
	Public Declare Function AO_SetPowerOnValue Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByVal byChId As Byte) As Integer
	Public Declare Function AO_SetSnmpTrapCount Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByVal byCount As Byte) As Integer
	Public Declare Function AO_GetSnmpTrapCount Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByRef pbyCount As Byte) As Integer
	''' <summary>
	''' VBByRefStr lets native code write into the string and have the change appear in the managed
	''' string.
	''' </summary>
	Public Declare Function AO_SetSnmpTrapIP Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByVal byChId As Byte, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszIP As String) As Integer
	Public Declare Function AO_GetSnmpTrapIP Lib "JetIO6520r.dll" (ByVal Handle As Integer, ByVal byChId As Byte, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszIP As String) As Integer

	' User define data type
	Structure I6520_PARAM
		''' <summary>
		''' VBFixedArray(12) means bounds 0 to 12, so 13 bytes. The array stays Nothing until
		''' Initialize runs.
		''' </summary>
		<VBFixedArray(12)> Dim byParam() As Byte
		Sub Initialize()
			' This must be called before passing byParam(0) to AO_SetConfig or AO_GetConfig;
			' otherwise there is no buffer.
			ReDim byParam(12)
		End Sub
	End Structure
End Module

Module JetIOAPI
	#Const UNICODE = 0

	' ///////////////////////////////////////////////////////////////////////
	' Declare Interface function
	Public Declare Function SYS_Install Lib "JetIOAPIr.dll" (ByRef phHandle As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszAddress As String) As Integer

	Public Declare Function SYS_Release Lib "JetIOAPIr.dll" (ByVal hHandle As Integer) As Integer

	Public Declare Function SYS_GetPassword Lib "JetIOAPIr.dll" (ByVal hHandle As Integer, ByRef ptPassWd As JETIO_PASSWORD) As Integer

	Public Declare Function SYS_SetPassword Lib "JetIOAPIr.dll" (ByVal hHandle As Integer, ByRef ptPassWd As JETIO_PASSWORD) As Integer

	Public Declare Function SYS_ResotreCoeff Lib "JetIOAPIr.dll" (ByVal hHandle As Integer) As Integer

	Public Declare Function SYS_EnableWatchDog Lib "JetIOAPIr.dll" (ByVal Handle As Integer) As Integer

	Public Declare Function SYS_DisableWatchDog Lib "JetIOAPIr.dll" (ByVal Handle As Integer) As Integer

	Public Declare Function SYS_SetWatchDogConfig Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByVal bEnabled As Byte, ByVal dblWDTimer As Double) As Integer

	Public Declare Function SYS_GetWatchDogConfig Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByRef pbEnabled As Byte, ByRef pdblWDTimer As Double) As Integer

	Public Declare Function SYS_ResetWatchDog Lib "JetIOAPIr.dll" (ByVal Handle As Integer) As Integer

	''' <summary>
	''' nSize goes with the string buffer, so pass the length of the string actually supplied.
	''' </summary>
	Public Declare Function SYS_GetModuleName Lib "JetIOAPIr.dll" (ByVal Handle As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszModuleName As String, ByVal nSize As Integer) As Integer

	Public Declare Function SYS_GetModuleFirmware Lib "JetIOAPIr.dll" (ByVal Handle As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszFirmwareVersion As String, ByVal nSize As Integer) As Integer

	Public Declare Function SYS_GetResetStatus Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByRef pwVal As Short) As Integer

	''' <summary>
	''' pcbData is the first byte of the caller's buffer and cbSize is its size; bitCount is passed
	''' separately.
	''' </summary>
	Public Declare Function SYS_ReadDiscreteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal byType As Byte, ByVal nAddr As Integer, ByRef pcbData As Byte, ByVal cbSize As Integer, ByVal bitCount As Integer) As Integer

	Public Declare Function SYS_ReadModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal byType As Byte, ByVal nAddr As Integer, ByRef pcwData As Short, ByVal cwSize As Integer, ByVal wordCount As Integer) As Integer

	Public Declare Function SYS_WriteDiscreteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal nAddr As Integer, ByRef pcbData As Byte, ByVal cbSize As Integer, ByVal bitCount As Integer, ByVal bBroadcast As Integer) As Integer

	Public Declare Function SYS_WriteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal nAddr As Integer, ByRef pcwData As Short, ByVal cwSize As Integer, ByVal wordCount As Integer, ByVal bBroadcast As Integer) As Integer

	' User define data type
	Structure JETIO_PASSWORD
		Dim bEnabled As Byte
		''' <summary>
		''' ByValArray with SizeConst 8 puts the eight password bytes inline after bEnabled, and
		''' VBFixedArray(7) gives the same 0 to 7 bounds.
		''' </summary>
		<VBFixedArray(7), MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Dim szPasswd() As Byte
		Sub Initialize()
			' This creates the eight bytes that the marshaling attribute expects before the
			' structure is passed to SYS_GetPassword or SYS_SetPassword.
			ReDim szPasswd(7)
		End Sub
	End Structure

End Module
