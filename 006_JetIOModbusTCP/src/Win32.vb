''' <summary>
''' The Win32 values of the return code and message box styles that Form1 compares and passes.
''' </summary>
Module Win32
    Public Const ERROR_SUCCESS As Integer = 0
    Public Const MB_OK As Integer = 0
    Public Const MB_ICONSTOP As Integer = 16
    Public Const MB_ICONINFORMATION As Integer = 64
End Module
