Imports System.Windows.Forms
Imports JetIO6520VB

''' <summary>003_JetIO6520VB: Form2, the analog output module.</summary>
Public Class JetIO6520VBTests

    Private Shared Function Slews(ByVal form As Form2) As String
        ' The combo items are joined with spaces so a whole list can be compared as one string.
        Return String.Join(" ", form.cmoSlewRate.Items.Cast(Of String)())
    End Function

    <Fact>
    Public Sub OpenShowsOutputsAndConfig()
        Using dev As New Device("name=JetIO6520", "fw=2.10")
            ' Four bytes of 1 and four of 5 are expected to show as range index 1 and, in that
            ' range's list, item 5, which is "2.0".
            Dim config() As Byte = {1, 1, 1, 1, 5, 5, 5, 5, 3, 0, 0, 0, 0}
            Assert.Equal(0, AO_SetConfig(dev.Handle(), config(0)))
            ' Outputs are set through the test's own session before the form opens, so the form
            ' must read them at open: 1.5 and -4.25, the other two 0.
            AO_SetAO(dev.Handle(), 0, 1.5)
            AO_SetAO(dev.Handle(), 3, -4.25)
            Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       Assert.Equal("JetIO6520", form.txtModulName.Text.Trim())
                       Assert.Equal("2.10", form.txtFirVer.Text.Trim())
                       Assert.Equal({"1.5", "0", "0", "-4.25"}, {form.txtAO0.Text, form.txtAO1.Text, form.txtAO2.Text, form.txtAO3.Text})
                       Assert.Equal(1, form.cmbOutputRange0.SelectedIndex)
                       Assert.Equal("2.0", form.cmoSlewRate.Text)
                       Assert.Equal(CheckState.Unchecked, form.chkWatchDog.CheckState)
                       Assert.True(form.cmdSetAO0.Enabled AndAlso form.cmdClose.Enabled AndAlso Not form.cmdOpen.Enabled)
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub OutputRangeRebuildsTheSlewRateList()
        Using dev As New Device("name=JetIO6520")
            Dim shown As List(Of String) = Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       ' Slew index 4 is chosen first, so the next assertion shows a range change
                       ' resets it to 0.
                       form.cmoSlewRate.SelectedIndex = 4
                       form.cmbOutputRange0.SelectedIndex = 1
                       ' For range 1 the list is "immediate change" plus eleven rates from 0.125,
                       ' each double the last.
                       Assert.Equal("immediate change 0.125 0.25 0.5 1.0 2.0 4.0 8.0 16.0 32.0 64.0 128.0", Slews(form))
                       Assert.Equal(0, form.cmoSlewRate.SelectedIndex)
                       form.cmbOutputRange0.SelectedIndex = 0
                       ' Range 0 shifts the same list down one step, starting at 0.0625.
                       Assert.Equal("immediate change 0.0625 0.125 0.25 0.5 1.0 2.0 4.0 8.0 16.0 32.0 64.0", Slews(form))
                       form.cmbOutputRange0.SelectedIndex = 2
                       ' Range 2 starts its rates at 0.125 again, like range 1.
                       Assert.Equal("0.125", form.cmoSlewRate.Items(1))
                       form.cmoSlewRate.SelectedIndex = 4
                       form.cmbOutputRange0.Text = "0~20"
                       ' This Update succeeds: the device ends with range code 2 and slew code 0
                       ' in config bytes 0 and 4.
                       form.cmdUpdate.PerformClick()
                       form.cmbOutputRange0.SelectedIndex = -1
                       ' With no range selected, Update shows the only message and writes nothing.
                       form.cmdUpdate.PerformClick()
                       form.Close()
                   End Sub)
            Assert.Equal({"Please Select the Output Range and Slew Rate!"}, shown)
            Dim config(12) As Byte
            Assert.Equal(0, AO_GetConfig(dev.Handle(), config(0)))
            Assert.Equal({2, 0}, {CInt(config(0)), CInt(config(4))})
        End Using
    End Sub

    <Fact>
    Public Sub SetAOOutputsTheBoxValueAndTheReadbackShowsIt()
        Using dev As New Device("name=JetIO6520")
            ' Channel 2 is set to 7.0 before opening, so its later 0 can only come from the form.
            AO_SetAO(dev.Handle(), 2, 7.0)
            Dim shown As List(Of String) = Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       form.txtSetAO1.Text = "3.5"
                       form.cmdSetAO1.PerformClick()
                       form.txtSetAO2.Text = " "
                       ' A blank box sets channel 2 to 0 with no message, while "abc" below gives
                       ' the message and leaves channel 1 at 3.5.
                       form.cmdSetAO2.PerformClick()
                       form.txtSetAO1.Text = "abc"
                       form.cmdSetAO1.PerformClick()
                       ' One tick reads all four outputs back into the display boxes.
                       Ui.Tick(form.Timer1)
                       Assert.Equal({"0", "3.5", "0", "0"}, {form.txtAO0.Text, form.txtAO1.Text, form.txtAO2.Text, form.txtAO3.Text})
                       form.Close()
                   End Sub)
            Assert.Equal({"Please Input a Number!"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub SetPowerStoresThePresentOutput()
        Using dev As New Device("name=JetIO6520")
            Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       form.txtSetAO3.Text = "4.25"
                       form.cmdSetAO3.PerformClick()
                       ' After channel 3 is set to 4.25, registers 16 and 17 hold a nonzero value,
                       ' which SetPower3 copies to 26 and 27, while register 21 stays 0.
                       form.cmdSetPower3.PerformClick()
                       Assert.NotEqual(0S, dev.Holding(17))
                       Assert.Equal({dev.Holding(16), dev.Holding(17)}, {dev.Holding(26), dev.Holding(27)})
                       Assert.Equal(0S, dev.Holding(21))
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateWritesRangeAndSlewRateToAllChannels()
        Using dev As New Device("name=JetIO6520")
            Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       form.cmbOutputRange0.SelectedIndex = 2
                       form.cmoSlewRate.SelectedIndex = 3
                       ' Update applies the one range and slew rate to all four channels: bytes
                       ' 0-3 become 2, bytes 4-7 become 3, and the rest must equal exactly
                       ' 3,0,0,0,0.
                       form.cmdUpdate.PerformClick()
                       form.Close()
                   End Sub)
            Dim config(12) As Byte
            Assert.Equal(0, AO_GetConfig(dev.Handle(), config(0)))
            Assert.Equal(New Byte() {2, 2, 2, 2, 3, 3, 3, 3, 3, 0, 0, 0, 0}, config)
        End Using
    End Sub

    <Fact>
    Public Sub WatchdogCloseAndWindowClose()
        Using dev As New Device("name=JetIO6520")
            Dim shown As List(Of String) = Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       form.chkWatchDog.CheckState = CheckState.Checked
                       ' Checking the box writes 1 to holding register 0 at once.
                       Assert.Equal(1S, dev.Holding(0))
                       form.txtWdTimer.Text = "1.5"
                       form.cmdWUpdate.PerformClick()
                       Dim enabled As Byte, timer As Double
                       SYS_GetWatchDogConfig(dev.Handle(), enabled, timer)
                       Assert.Equal(1.5, timer)
                       form.txtWdTimer.Text = ""
                       ' An empty timer box gives the only message of this test.
                       form.cmdWUpdate.PerformClick()
                       Dim session As Integer = Ui.Session(form)
                       ' Close releases the session, so a second release of the same handle fails.
                       form.cmdClose.PerformClick()
                       Assert.True(form.cmdOpen.Enabled)
                       Assert.False(form.cmdClose.Enabled OrElse form.cmdSetAO0.Enabled OrElse form.Timer1.Enabled)
                       Assert.True(Ui.Released(session))
                       ' A session opened after Close outlives the closing of the window.
                       Dim other As Integer
                       Assert.Equal(0, SYS_Install(other, dev.Address))
                       ' The new install gets back the number the form just released.
                       Assert.Equal(session, other)
                       form.Close()
                       ' The window's close must leave this session open, so releasing it still
                       ' succeeds.
                       Assert.Equal(0, SYS_Release(other))
                       ' A form closed while still open releases its own session without a Close
                       ' click.
                       form = Ui.Open(Of Form2)(dev.Address)
                       session = Ui.Session(form)
                       form.Close()
                       Assert.True(Ui.Released(session))
                   End Sub)
            Assert.Equal({"Please Input a Number!"}, shown)
        End Using
    End Sub

End Class
