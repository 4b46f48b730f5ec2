''' <summary>
''' Declarations for JetIOAPIr.dll. SYS_Install writes the handle through phHandle. That Integer
''' is what every other call here takes as hHandle, Handle or hSession, and so do the AI_ calls
''' in JetIO6510API. Once SYS_Release has run, the handle should not be passed again.
''' </summary>
Module JetIOAPI
    ' Retrieves the JetIO device information based on the specified node address.
    Public Declare Function SYS_Install Lib "JetIOAPIr.dll" (ByRef phHandle As Integer, ByVal lpszAddress As String) As Integer

    ' Releases resources for the JetIO device
    Public Declare Function SYS_Release Lib "JetIOAPIr.dll" (ByVal hHandle As Integer) As Integer

    ' ======================================================================
    ' JETIO_PASSWORD structure
    ' ======================================================================
    Public Structure JETIO_PASSWORD

        ''' <summary>
        ''' This is a single byte, so it sits at offset 0 ahead of the password bytes.
        ''' </summary>
        Public bEnabled As Byte
        ''' <summary>
        ''' VBFixedArray(7) sets an upper bound of 7, which means eight elements indexed 0 to 7.
        ''' The attribute records the size but does not allocate anything, so szPasswd is
        ''' Nothing until Initialize runs.
        ''' </summary>
        <VBFixedArray(7), MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public szPasswd() As Byte

        ''' <summary>
        ''' A Structure cannot declare its own parameterless constructor or initialize an array
        ''' field, so call this on every new JETIO_PASSWORD. Do it before filling the structure
        ''' or passing it to SYS_GetPassword or SYS_SetPassword.
        ''' </summary>
        Public Sub Initialize()
            ' Keep this bound equal to the VBFixedArray bound, or the array and its declared
            ' size will disagree.
            ReDim szPasswd(7)
        End Sub

    End Structure

    ' ======================================================================
    ' SYS_GetPassword - Retrieves the password of the module
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    '   ptPassWd    - [out] Pointer to JETIO_PASSWORD structure
    ' ======================================================================
    Public Declare Function SYS_GetPassword Lib "JetIOAPIr.dll" (ByVal hHandle As Integer, ByRef ptPassWd As JETIO_PASSWORD) As Integer

    ' ======================================================================
    ' SYS_SetPassword - Sets the password of the module
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    '   ptPassWd    - [in] Pointer to JETIO_PASSWORD structure
    '     szPasswd is a 7 bytes string, only allow characters '0'-'9', '.'
    '     and doesn't allow successive '.'. The length 0 (length==0 disable)
    ' ======================================================================
    Public Declare Function SYS_SetPassword Lib "JetIOAPIr.dll" (ByVal hHandle As Integer, ByRef ptPassWd As JETIO_PASSWORD) As Integer

    ' ======================================================================
    ' SYS_ResotreCoeff - Restores all calibration coefficients to factory settings.
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    ' ======================================================================
    Public Declare Function SYS_ResotreCoeff Lib "JetIOAPIr.dll" (ByVal hHandle As Integer) As Integer

    ' ======================================================================
    ' SYS_EnableWatchDog - Turns on the monitoring of the module.
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    ' ======================================================================
    Public Declare Function SYS_EnableWatchDog Lib "JetIOAPIr.dll" (ByVal Handle As Integer) As Integer

    ' ======================================================================
    ' SYS_DisableWatchDog - Turns off the monitoring of the module
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    ' ======================================================================
    Public Declare Function SYS_DisableWatchDog Lib "JetIOAPIr.dll" (ByVal Handle As Integer) As Integer

    ' ======================================================================
    ' SYS_SetWatchDogConfig - Sets the time between commands for the module
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    '   bEnabled    - [in] Flag indicating whether to enable the module's watchdog timer
    '   dblWDTimer  - [in] Timeout in seconds
    ' ======================================================================
    Public Declare Function SYS_SetWatchDogConfig Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByVal bEnabled As Byte, ByVal dblWDTimer As Double) As Integer

    ' ======================================================================
    ' SYS_GetWatchDogConfig - Gets the time between commands for the module
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    '   bEnabled    - pbEnabled [out]  Flag indicating whether to enable the module's watchdog timer
    '   pdblWDTimer  - Pointer to the timeout in seconds
    ' ======================================================================
    Public Declare Function SYS_GetWatchDogConfig Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByRef pbEnabled As Byte, ByRef pdblWDTimer As Double) As Integer

    ' ======================================================================
    ' SYS_ResetWatchDog - Issues a reset of the session's watchdog timer
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    ' ======================================================================
    Public Declare Function SYS_ResetWatchDog Lib "JetIOAPIr.dll" (ByVal Handle As Integer) As Integer

    ' ======================================================================
    ' SYS_GetModuleName - Retrieves the module name
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    '   pszModuleName    - [in] String to receive the name of the module
    '   nSize      - [in] Size of the string
    ' ======================================================================
    Public Declare Function SYS_GetModuleName Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByVal pszModuleName As String, ByVal nSize As Integer) As Integer

    ' ======================================================================
    ' SYS_GetModuleFirmware - Retrieves the firmware name for the module
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Session handle
    '   pszFirmwareVersion    - [in] String to receive the firmware name
    '   nSize      - [in] Size of the string
    ' ======================================================================
    Public Declare Function SYS_GetModuleFirmware Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByVal pszFirmwareVersion As String, ByVal nSize As Integer) As Integer
    ' ======================================================================
    ' SYS_GetResetStatus - Returns the reset status for the module
    ' ======================================================================
    ' Parameters
    '   hHandle    - [in] Handle of module session
    '   pwVal      - [in] WORD variable to receive the status
    '     0 - Power-on reset (no error code cleared).
    '     1 - Watchdog reset.
    '     2 - External reset.
    '     3 - Brownout reset.
    '     4 - Periodic reset configured by the user.
    '     5 - Reset requested by the SNMP user.
    ' ======================================================================
    Public Declare Function SYS_GetResetStatus Lib "JetIOAPIr.dll" (ByVal Handle As Integer, ByRef pwVal As Short) As Integer
    ' ======================================================================
    ' SYS_ReadDiscreteModuleValues - Reads a multiple values of boolean-type
    '   registers from a module.
    ' ======================================================================
    ' Parameters
    '   hSession    - [in] Session handle
    '   byType      - [in] Type of register (0x00 - coils, 0x01 - discrete inputs)
    '   nAddr       - [in] Address of the first register
    '   pcbData     - [out] Variable to receive the data
    '   cbSize      - [in] Size of 'pcbData' buffer
    '   bitCount    - [in] Number of bits to read
    '                 MOD_ReadDiscreteModuleValues allocates bytes to receive data
    '                 (byte count = (bit count + 7)/8)
    ' ======================================================================
    Public Declare Function SYS_ReadDiscreteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal byType As Byte, ByVal nAddr As Integer, ByRef pcbData As Byte, ByVal cbSize As Integer,
    ByVal bitCount As Integer) As Integer

    ' ======================================================================
    ' SYS_ReadModuleValues - Reads a multiple values of byte-type
    '   registers from a module
    ' ======================================================================
    ' Parameters
    '   hSession    - [in] Session handle
    '   byType      - [in] Type of register (0x04 - input registers, 0x03 - holding registers)
    '   nAddr       - [in] Address of the first register
    '   pcwData     - [out] Variable to receive the data
    '   cwSize      - [in] Size of 'pcwData' buffer
    '   wordCount   - [in] Number of words to read
    ' ======================================================================
    Public Declare Function SYS_ReadModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal byType As Byte, ByVal nAddr As Integer, ByRef pcwData As Short, ByVal cwSize As Integer,
    ByVal wordCount As Integer) As Integer

    ' ======================================================================
    ' SYS_WriteDiscreteModuleValues - Writes multiple values of boolean-type
    '   registers on a module
    ' ======================================================================
    ' Parameters
    '   hSession    - [in] Session handle
    '   nAddr       - [in] Address of the first register
    '   pcbData     - [in] Values to write
    '   cbSize      - [in] Size of 'pcbData' buffer
    '   bitCount    - [in] Number of bits to write
    '     MOD_WriteDiscreteModuleValues allocates bytes from 'pcbData' to 
    '     write (byte count = (bit count + 7)/8)
    '   bBroadcast  - [in] Flag to indicate that values will be written on 
    '     all the modules connected to this port
    ' ======================================================================
    Public Declare Function SYS_WriteDiscreteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal nAddr As Integer, ByRef pcbData As Byte, ByVal cbSize As Integer, ByVal bitCount As Integer, ByVal bBroadcast As Integer) As Integer

    ' ======================================================================
    ' SYS_WriteModuleValues - Writes multiple values of byte-type registers 
    '   on a module
    ' ======================================================================
    ' Parameters
    '   hSession    - [in] Session handle
    '   nAddr       - [in] Address of the first register
    '   pcwData     - [in] Values to write
    '   cwSize      - [in] Size of 'pcwData' buffer
    '   wordCount   - [in] Number of words to write
    '   bBroadcast  - [in] Flag to indicate that values will be written on all 
    '     the modules connected to this port
    ' ======================================================================
    Public Declare Function SYS_WriteModuleValues Lib "JetIOAPIr.dll" (ByVal hSession As Integer, ByVal nAddr As Integer, ByRef pcwData As Short, ByVal cwSize As Integer, ByVal wordCount As Integer, ByVal bBroadcast As Integer) As Integer

End Module
