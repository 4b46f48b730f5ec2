''' <summary>
''' Declares the system calls of the native JetIOAPIr.dll and the password structure they exchange.
''' SYS_Install fills a handle through its ByRef argument from an address string. The other
''' functions take that handle first, and SYS_Release hands it back at the end. Every call returns
''' an Integer result.
''' </summary>
Module JetIOAPI
    ''' <summary>
    ''' Laid out for the DLL as one enable byte followed by eight password bytes held inline.
    ''' </summary>
    Public Structure JETIO_PASSWORD
        Dim bEnabled As Byte
        ''' <summary>
        ''' VBFixedArray(7) gives bounds 0 to 7, which matches the eight bytes of SizeConst.
        ''' </summary>
        <VBFixedArray(7), MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Dim szPasswd() As Byte
        ''' <summary>
        ''' In a new structure szPasswd is Nothing, so call this to allocate the eight bytes before
        ''' passing the structure to SYS_GetPassword or SYS_SetPassword.
        ''' </summary>
        Public Sub Initialize()
            ReDim szPasswd(7)
        End Sub
    End Structure

    '/////////////
    '// SYSTEM //
    '/////////////
    Declare Function SYS_Install Lib _
        "JetIOAPIr.dll" ( _
        ByRef phHandle As Integer, _
        ByVal lpszAddress As String) As Integer

    Declare Function SYS_Release Lib _
        "JetIOAPIr.dll" ( _
        ByVal hHandle As Integer) As Integer

    Declare Function SYS_GetPassword Lib _
        "JetIOAPIr.dll" ( _
        ByVal hHandle As Integer, _
        ByRef ptPassWd As JETIO_PASSWORD) As Integer

    Declare Function SYS_SetPassword Lib _
        "JetIOAPIr.dll" ( _
        ByVal hHandle As Integer, _
        ByRef ptPassWd As JETIO_PASSWORD) As Integer

    Declare Function SYS_ResotreCoeff Lib _
        "JetIOAPIr.dll" ( _
        ByVal hHandle As Integer) As Integer

    Declare Function SYS_EnableWatchDog Lib _
        "JetIOAPIr.dll" ( _
        ByVal Handle As Integer) As Integer

    Declare Function SYS_DisableWatchDog Lib _
        "JetIOAPIr.dll" ( _
        ByVal Handle As Integer) As Integer

    ''' <summary>
    ''' Sets the enable flag and the timer in one call, where SYS_EnableWatchDog and
    ''' SYS_DisableWatchDog only switch the watchdog.
    ''' </summary>
    Declare Function SYS_SetWatchDogConfig Lib _
        "JetIOAPIr.dll" ( _
        ByVal Handle As Integer, _
        ByVal bEnabled As Byte, _
        ByVal dblWDTimer As Double) As Integer

    Declare Function SYS_GetWatchDogConfig Lib _
        "JetIOAPIr.dll" ( _
        ByVal Handle As Integer, _
        ByRef pbEnabled As Byte, _
        ByRef pdblWDTimer As Double) As Integer

    Declare Function SYS_ResetWatchDog Lib _
        "JetIOAPIr.dll" ( _
        ByVal Handle As Integer) As Integer

    Declare Function SYS_GetModuleName Lib _
        "JetIOAPIr.dll" ( _
        ByVal Handle As Integer, _
        ByVal pszModuleName As String, _
        ByVal nSize As Integer) As Integer

    Declare Function SYS_GetModuleFirmware Lib _
        "JetIOAPIr.dll" ( _
        ByVal Handle As Integer, _
        ByVal pszFirmwareVersion As String, _
        ByVal nSize As Integer) As Integer

    Declare Function SYS_GetResetStatus Lib _
        "JetIOAPIr.dll" ( _
        ByVal Handle As Integer, _
        ByRef pwVal As Int16) As Integer

    ''' <summary>
    ''' pcbData is a ByRef byte, so a caller can pass the first element of a byte array, with cbSize
    ''' and bitCount sent alongside it.
    ''' </summary>
    Declare Function SYS_ReadDiscreteModuleValues Lib _
        "JetIOAPIr.dll" ( _
        ByVal hSession As Integer, _
        ByVal byType As Byte, _
        ByVal nAddr As Integer, _
        ByRef pcbData As Byte, _
        ByVal cbSize As Integer, _
        ByVal bitCount As Integer) As Integer

    Declare Function SYS_ReadModuleValues Lib _
        "JetIOAPIr.dll" ( _
        ByVal hSession As Integer, _
        ByVal byType As Byte, _
        ByVal nAddr As Integer, _
        ByRef pcwData As Int16, _
        ByVal cwSize As Integer, _
        ByVal wordCount As Integer) As Integer

    Declare Function SYS_WriteDiscreteModuleValues Lib _
        "JetIOAPIr.dll" ( _
        ByVal hSession As Integer, _
        ByVal nAddr As Integer, _
        ByRef pcbData As Byte, _
        ByVal cbSize As Integer, _
        ByVal bitCount As Integer, _
        ByVal bBroadcast As Integer) As Integer

    ''' <summary>
    ''' Follows SYS_WriteDiscreteModuleValues but carries Int16 words.
    ''' </summary>
    Declare Function SYS_WriteModuleValues Lib _
        "JetIOAPIr.dll" ( _
        ByVal hSession As Integer, _
        ByVal nAddr As Integer, _
        ByRef pcwData As Int16, _
        ByVal cwSize As Integer, _
        ByVal wordCount As Integer, _
        ByVal bBroadcast As Integer) As Integer

End Module
