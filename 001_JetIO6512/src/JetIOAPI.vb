' Declares the entry points of the JetIOAPIr.dll native library. SYS_Install opens a module at an
' address string and writes an Int32 handle into phHandle, and every other call here takes that
' handle, ending with SYS_Release. The declarations cover password settings, coefficient restore,
' watchdog control, module name, firmware and reset status, and raw reads and writes of bit and
' word values. Arrays are passed by reference to their first element, together with explicit sizes
' and counts.
Imports System.Runtime.InteropServices


Module JetIOAPI

    Public Declare Function SYS_Install Lib "JetIOAPIr.dll" (ByRef phHandle As Int32, ByVal lpszAddress As String) As Int32
    Public Declare Function SYS_Release Lib "JetIOAPIr.dll" (ByVal hHandle As Int32) As Int32

    ''' <summary>
    ''' Passed by reference to the password calls with its 8-byte array laid out inline.
    ''' </summary>
    Public Structure JETIO_PASSWORD
        Public bEnabled As Byte
        <VBFixedArray(7), MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public szPasswd() As Byte
        ''' <summary>
        ''' Call this before passing the structure to native code, because the array starts as
        ''' Nothing. ReDim with upper bound 7 gives elements 0 to 7, which is 8 bytes and matches
        ''' SizeConst.
        ''' </summary>
        Public Sub Initialize()
            ReDim szPasswd(7)
        End Sub
    End Structure

    'Module Administration
    Public Declare Function SYS_GetPassword Lib "JetIOAPIr.dll" (ByVal hHandle As Int32, ByRef ptPassWd As JETIO_PASSWORD) As Int32
    Public Declare Function SYS_SetPassword Lib "JetIOAPIr.dll" (ByVal hHandle As Int32, ByRef ptPassWd As JETIO_PASSWORD) As Int32
    Public Declare Function SYS_ResotreCoeff Lib "JetIOAPIr.dll" (ByVal hHandle As Int32) As Int32
    ''' <summary>
    ''' The alias equals the declared name, so the entry point is the same as it would be without
    ''' it.
    ''' </summary>
    Public Declare Function SYS_EnableWatchDog Lib "JetIOAPIr.dll" Alias "SYS_EnableWatchDog" (ByVal Handle As Int32) As Int32
    Public Declare Function SYS_DisableWatchDog Lib "JetIOAPIr.dll" Alias "SYS_DisableWatchDog" (ByVal Handle As Int32) As Int32
    Public Declare Function SYS_SetWatchDogConfig Lib "JetIOAPIr.dll" Alias "SYS_SetWatchDogConfig" (ByVal Handle As Int32, ByVal bEnabled As Byte, ByVal dblWDTimer As Double) As Int32
    Public Declare Function SYS_GetWatchDogConfig Lib "JetIOAPIr.dll" Alias "SYS_GetWatchDogConfig" (ByVal Handle As Int32, ByRef pbEnabled As Byte, ByRef pdblWDTimer As Double) As Int32
    Public Declare Function SYS_ResetWatchDog Lib "JetIOAPIr.dll" Alias "SYS_ResetWatchDog" (ByVal Handle As Int32) As Int32

    ''' <summary>
    ''' VBByRefStr lets the native code write into the String. nSize gives it the buffer length, so
    ''' the String should already hold that many characters.
    ''' </summary>
    Public Declare Function SYS_GetModuleName Lib "JetIOAPIr.dll" (ByVal Handle As Int32, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszModuleName As String, ByVal nSize As Int32) As Int32
    Public Declare Function SYS_GetModuleFirmware Lib "JetIOAPIr.dll" (ByVal Handle As Int32, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszFirmwareVersion As String, ByVal nSize As Int32) As Int32
    Public Declare Function SYS_GetResetStatus Lib "JetIOAPIr.dll" (ByVal Handle As Int32, ByRef pwVal As Int16) As Int32
    ''' <summary>
    ''' pcbData is passed as the first element of a Byte array so the native code gets a pointer to
    ''' the array start. cbSize is the array length and bitCount is the number of bits to read.
    ''' </summary>
    Public Declare Function SYS_ReadDiscreteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Int32, ByVal byType As Byte, ByVal nAddr As Int32, ByRef pcbData As Byte, ByVal cbSize As Int32, ByVal bitCount As Int32) As Int32
    ''' <summary>
    ''' This is the word version of the discrete read: pcwData is the first Int16 element, cwSize is
    ''' the array length and wordCount is the number of words.
    ''' </summary>
    Public Declare Function SYS_ReadModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Int32, ByVal byType As Byte, ByVal nAddr As Int32, ByRef pcwData As Int16, ByVal cwSize As Int32, ByVal wordCount As Int32) As Int32
    ''' <summary>
    ''' bBroadcast is an Int32 flag passed straight through to the native write.
    ''' </summary>
    Public Declare Function SYS_WriteDiscreteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Int32, ByVal nAddr As Int32, ByRef pcbData As Byte, ByVal cbSize As Int32, ByVal bitCount As Int32, ByVal bBroadcast As Int32) As Int32
    Public Declare Function SYS_WriteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Int32, ByVal nAddr As Int32, ByRef pcwData As Int16, ByVal cwSize As Int32, ByVal wordCount As Int32, ByVal bBroadcast As Int32) As Int32

End Module
