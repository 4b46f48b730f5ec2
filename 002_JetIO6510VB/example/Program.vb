' Example: reads an analog input module through the JetIOAPI and JetIO6510API declarations.
'   mono JetIO6510VB.Example.exe 127.0.0.1:5020
Module Program
    Function Main(ByVal args() As String) As Integer
        Dim handle As Integer
        ' A nonzero return code from SYS_Install is printed in hex and ends the run with exit code
        ' 1, before any session exists to release.
        Dim ret As Integer = SYS_Install(handle, args(0))
        If ret <> 0 Then
            Console.WriteLine("SYS_Install returns error code: " & Hex(ret))
            Return 1
        End If
        Dim name As String = Space(16)
        SYS_GetModuleName(handle, name, 16)
        ' Splitting on ChrW(0) keeps only the text before the first NUL in the 16-character
        ' buffer, or all of it if there is none.
        Console.WriteLine("Module: " & name.Split(ChrW(0))(0))
        Dim status, range As Byte
        AI_GetChannelStatus(handle, status)
        For ch As Byte = 0 To 7
            ' Bit ch of the status byte enables channel ch: status &H05 reads AI0 and AI2 only.
            If (status And (1 << ch)) <> 0 Then
                Dim value As Double
                AI_GetAI(handle, ch, value)
                Console.WriteLine("AI" & ch & ": " & value)
            End If
        Next
        AI_GetInputRange(handle, range)
        Console.WriteLine("Input range: &H" & Hex(range))
        SYS_Release(handle)
        Return 0
    End Function
End Module
