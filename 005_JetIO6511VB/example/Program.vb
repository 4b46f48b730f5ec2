' Example: reads a thermocouple module through the JetIOAPI and JetIO6511API declarations.
'   mono JetIO6511VB.Example.exe 127.0.0.1:5020
Module Program
    Function Main(ByVal args() As String) As Integer
        Dim handle As Integer
        ' args(0) is the host:port from the usage line; a nonzero return ends the run with exit
        ' code 1, and no other call is made.
        Dim ret As Integer = SYS_Install(handle, args(0))
        If ret <> 0 Then
            Console.WriteLine("SYS_Install returns error code: " & Hex(ret))
            Return 1
        End If
        Dim name As String = Space(16)
        SYS_GetModuleName(handle, name, 16)
        Console.WriteLine("Module: " & name.Split(ChrW(0))(0))
        Dim status As Byte
        TC_GetChannelStatus(handle, status)
        For ch As Byte = 0 To 7
            ' Only channels whose bit is set in status are read: status &H81 prints TC0 and TC7.
            If (status And (1 << ch)) <> 0 Then
                Dim value As Double
                TC_GetAI(handle, ch, value)
                Console.WriteLine("TC" & ch & ": " & value)
            End If
        Next
        Dim cjc As Double
        ' The cold-junction value is read once after the channels, whatever the status byte holds.
        TC_GetCJCValue(handle, cjc)
        Console.WriteLine("CJC: " & cjc)
        ' The handle is released only on this path, after the last read.
        SYS_Release(handle)
        Return 0
    End Function
End Module
