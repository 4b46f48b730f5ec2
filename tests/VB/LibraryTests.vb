''' <summary>002_JetIO6510VB and 005_JetIO6511VB: the declaration libraries.</summary>
Public Class LibraryTests

    <Fact>
    Public Sub JetIO6510DeclarationsReadTheModule()
        Using dev As New Device("name=JetIO6510", "status=0x06", "range=0x09", "ai1=11", "ai2=-12")
            Dim handle As Integer
            ' SYS_Install must return 0 here, since every later call reuses the handle it fills
            ' in. SYS_Release at the end must also return 0 and comes after the last read.
            Assert.Equal(0, JetIO6510VB.JetIOAPI.SYS_Install(handle, dev.Address))
            ' The name goes into a 16-character buffer, so it is checked with StartsWith and not
            ' Equal, as trailing characters may follow the module name.
            Dim name As String = Space(16)
            JetIO6510VB.JetIOAPI.SYS_GetModuleName(handle, name, 16)
            Assert.StartsWith("JetIO6510", name)
            Dim status, range As Byte
            Dim ai1, ai2 As Double
            JetIO6510VB.JetIO6510API.AI_GetChannelStatus(handle, status)
            JetIO6510VB.JetIO6510API.AI_GetAI(handle, 1, ai1)
            JetIO6510VB.JetIO6510API.AI_GetAI(handle, 2, ai2)
            JetIO6510VB.JetIO6510API.AI_GetInputRange(handle, range)
            ' One array assertion checks all four readings at once. The Byte values are widened
            ' with CDbl, so the hex settings given to Device must come back as 6.0 and 9.0.
            Assert.Equal({6.0, 11.0, -12.0, 9.0}, {CDbl(status), ai1, ai2, CDbl(range)})
            Assert.Equal(0, JetIO6510VB.JetIOAPI.SYS_Release(handle))
        End Using
    End Sub

    <Fact>
    Public Sub JetIO6511DeclarationsReadTheModule()
        Using dev As New Device("name=JetIO6511", "status=0x01", "ai0=300", "cjc=25")
            Dim handle As Integer
            Assert.Equal(0, JetIO6511VB.JetIOAPI.SYS_Install(handle, dev.Address))
            Dim name As String = Space(16)
            JetIO6511VB.JetIOAPI.SYS_GetModuleName(handle, name, 16)
            Assert.StartsWith("JetIO6511", name)
            Dim status As Byte
            Dim tc0, cjc As Double
            JetIO6511VB.JetIO6511API.TC_GetChannelStatus(handle, status)
            ' Channel index 0 matches the ai0 key given to the device, while the 6510 test reads
            ' channels 1 and 2.
            JetIO6511VB.JetIO6511API.TC_GetAI(handle, 0, tc0)
            JetIO6511VB.JetIO6511API.TC_GetCJCValue(handle, cjc)
            Assert.Equal({1.0, 300.0, 25.0}, {CDbl(status), tc0, cjc})
            Assert.Equal(0, JetIO6511VB.JetIOAPI.SYS_Release(handle))
        End Using
    End Sub

    <Fact>
    Public Sub PasswordStructuresMarshalTheirEightBytesInline()
        For Each password As Type In {GetType(JetIO6510VB.JetIOAPI.JETIO_PASSWORD), GetType(JetIO6511VB.JetIOAPI.JETIO_PASSWORD),
                                     GetType(JetIO6512.JetIOAPI.JETIO_PASSWORD), GetType(JetIO6520VB.JetIOAPI.JETIO_PASSWORD), GetType(JetIO6550.JetIOAPI.JETIO_PASSWORD)}
            ' Marshal.SizeOf gives the unmanaged size, so each of the five password declarations
            ' is held to a 9-byte layout.
            Assert.Equal(9, Runtime.InteropServices.Marshal.SizeOf(password))
        Next
    End Sub

End Class
