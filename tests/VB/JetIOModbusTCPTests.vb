Imports JetIOModbusTCP

''' <summary>006_JetIOModbusTCP: Form1, the Modbus/TCP terminal.</summary>
Public Class JetIOModbusTCPTests

    ''' <summary>Runs the command at the offset, with the value for a write, and returns the value box.</summary>
    Private Shared Function Command(ByVal form As Form1, ByVal button As System.Windows.Forms.Button, ByVal index As Integer, ByVal offset As Integer, Optional ByVal value As String = "") As String
        ' txtResponse carries the value to write and then holds the answer; index chooses the
        ' table in txtCmd.
        form.txtCmd.SelectedIndex = index
        form.Offset.Text = CStr(offset)
        form.txtResponse.Text = value
        button.PerformClick()
        Return form.txtResponse.Text
    End Function

    <Fact>
    Public Sub OpenAndCloseWithTheirMessages()
        Using dev As New Device("name=JetIO6550")
            Dim address As String = dev.Address
            Dim shown As List(Of String) = Ui.Run(Sub()
                                                      ' This form takes its address in the IPAddress box,
                                                      ' not txtID.
                                                      Dim form As Form1 = Ui.Open(Of Form1)(address, "IPAddress")
                                                      Assert.True(form.cmdRead.Enabled AndAlso form.cmdClose.Enabled AndAlso Not form.cmdOpen.Enabled)
                                                      ' Handle_Renamed holds the form's session handle.
                                                      Dim session As Integer = form.Handle_Renamed
                                                      form.cmdClose.PerformClick()
                                                      Assert.True(form.cmdOpen.Enabled)
                                                      Assert.False(form.cmdRead.Enabled OrElse form.cmdWrite.Enabled)
                                                      ' A session opened after Close outlives the closing of the window.
                                                      Dim other As Integer
                                                      Assert.Equal(0, JetIOAPI.SYS_Install(other, address))
                                                      ' After Close, the test's own install gets back the
                                                      ' same number.
                                                      Assert.Equal(session, other)
                                                      ' With the device gone, Open fails with the third
                                                      ' message and Read stays disabled.
                                                      dev.Dispose()
                                                      form.cmdOpen.PerformClick()
                                                      Assert.True(form.cmdOpen.Enabled)
                                                      Assert.False(form.cmdRead.Enabled)
                                                      form.Close()
                                                      ' Closing the window left the test's session open,
                                                      ' so its release still succeeds.
                                                      Assert.Equal(0, JetIOAPI.SYS_Release(other))
                                                  End Sub)
            Assert.Equal({"Success!Open Ethernet", "Success!Close Ethernet", "Incorrect!Please check IP Address!!"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub ReadEachTableAtAnOffset()
        ' The holding register at offset 2 carries range 0x24.
        Using dev As New Device("name=JetIO6512", "range=0x24", "di=0x0004", "ai0=21", "ai1=-5")
            Dim outputs As Byte = &H8
            ' Coils &H08 set only bit 3.
            JetIOAPI.SYS_WriteDiscreteModuleValues(dev.Handle(), 0, outputs, 1, 8, 0)
            Ui.Run(Sub()
                       Dim form As Form1 = Ui.Open(Of Form1)(dev.Address, "IPAddress")
                       ' Table 0 reads coils: offset 3 gives 1, offset 2 gives 0.
                       Assert.Equal({"1", "0"}, {Command(form, form.cmdRead, 0, 3), Command(form, form.cmdRead, 0, 2)})
                       ' Table 1 reads the di bits: 0x0004 sets only offset 2.
                       Assert.Equal({"1", "0"}, {Command(form, form.cmdRead, 1, 2), Command(form, form.cmdRead, 1, 3)})
                       ' Table 2 shows holding register 2 in decimal: 0x24 is 36.
                       Assert.Equal("36", Command(form, form.cmdRead, 2, 2))
                       ' Table 3 reads input registers, where ai1 comes back signed as -5.
                       Assert.Equal({"21", "-5"}, {Command(form, form.cmdRead, 3, 0), Command(form, form.cmdRead, 3, 1)})
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub WriteCoilsAndHoldingRegistersOnly()
        Using dev As New Device("name=JetIO6550")
            Ui.Run(Sub()
                       Dim form As Form1 = Ui.Open(Of Form1)(dev.Address, "IPAddress")
                       ' Writing 1 to coil 5 gives &H20.
                       Command(form, form.cmdWrite, 0, 5, "1")
                       Assert.Equal(&H20, dev.Coils())
                       Command(form, form.cmdWrite, 2, 2, "123")
                       Assert.Equal("123", Command(form, form.cmdRead, 2, 2))
                       ' Tables 1 and 3 are refused as read-only.
                       Assert.Equal("Fail to write! Read Only!", Command(form, form.cmdWrite, 1, 0, "1"))
                       Assert.Equal("Fail to write! Read Only!", Command(form, form.cmdWrite, 3, 0, "1"))
                       ' An offset beyond the device's tables returns the device's error code 2,
                       ' for both write and read.
                       Assert.Equal("Error!(ErrorCode=2)", Command(form, form.cmdWrite, 0, 100, "1"))
                       Assert.Equal("Error!(ErrorCode=2)", Command(form, form.cmdRead, 2, 1000))
                       ' "300" for a coil and "abc" for a register fail the form's check, and the
                       ' next lines show nothing was written.
                       Assert.Equal("Error!Please check Offset and Value!", Command(form, form.cmdWrite, 0, 6, "300"))
                       Assert.Equal("Error!Please check Offset and Value!", Command(form, form.cmdWrite, 2, 2, "abc"))
                       Assert.Equal(&H20, dev.Coils())
                       Assert.Equal("123", Command(form, form.cmdRead, 2, 2))
                       ' An empty offset gives its own message without reading.
                       form.Offset.Text = ""
                       form.cmdRead.PerformClick()
                       Assert.Equal("Error!Please check Offset!", form.txtResponse.Text)
                       form.Close()
                   End Sub)
        End Using
    End Sub

End Class
