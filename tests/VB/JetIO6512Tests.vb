Imports System.Windows.Forms
Imports JetIO6512

''' <summary>001_JetIO6512: Form2, the RTD input module.</summary>
Public Class JetIO6512Tests

    <Fact>
    Public Sub OpenShowsTheModule()
        ' status=0x05 enables channels 0 and 2, so only Text1 and Text3 show their inputs and the
        ' other two boxes trim to empty; range=0x23 is expected to select index 3 of the range
        ' list.
        Using dev As New Device("name=JetIO6512", "fw=1.02", "range=0x23", "status=0x05", "ai0=21", "ai2=-3")
            Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       Assert.Equal("JetIO6512", form.txtModulName.Text.Trim())
                       Assert.Equal("1.02", form.txtFirVer.Text.Trim())
                       Assert.Equal(3, form.cmoInputRange.SelectedIndex)
                       Assert.Equal(CheckState.Unchecked, form.chkWatchDog.CheckState)
                       ' With no watchdog setting given, the box stays unchecked and the timer
                       ' text reads 0.
                       Assert.Equal("0", form.txtWdTimer.Text)
                       Assert.Equal({True, False, True, False}, {form.Check1.Checked, form.Check2.Checked, form.Check3.Checked, form.Check4.Checked})
                       Assert.Equal({"21", "", "-3", ""}, {form.Text1.Text, form.Text2.Text.Trim(), form.Text3.Text, form.Text4.Text.Trim()})
                       ' A successful open disables Open, enables Close and the channel controls,
                       ' and starts the polling timer.
                       Assert.False(form.cmdOpen.Enabled)
                       Assert.True(form.cmdClose.Enabled AndAlso form.cmoInputRange.Enabled AndAlso form.Check1.Enabled)
                       Assert.True(form.Timer1.Enabled)
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub OpenRefusedLeavesTheFormClosed()
        ' Disposing the device at once leaves its port with nothing listening, so the kept address
        ' can only be refused.
        Using dev As New Device("name=JetIO6512")
            Dim port As String = dev.Address
            dev.Dispose()
            Dim shown As List(Of String) = Ui.Run(Sub()
                                                      ' The blank address gives the first message without
                                                      ' trying to connect, and the click on the dead port
                                                      ' gives the second.
                                                      Dim form As Form2 = Ui.Open(Of Form2)(" ")
                                                      form.txtID.Text = port
                                                      form.cmdOpen.PerformClick()
                                                      Assert.True(form.cmdOpen.Enabled)
                                                      Assert.False(form.cmdClose.Enabled)
                                                      Assert.Equal("", form.txtModulName.Text.Trim())
                                                      ' A failed open leaves the form's session handle at
                                                      ' 0.
                                                      Assert.Equal(0, Ui.Session(form))
                                                      form.Close()
                                                  End Sub)
            ' Ui.Run returns the texts in the order the boxes came up, so this also checks the
            ' order of the two failures.
            Assert.Equal({"Please Input IP Address!", "Function SYS_Install returns error code:F"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub ChannelBoxesWriteTheChannelStatus()
        ' Only channel 0 starts enabled (status 0x01).
        Using dev As New Device("name=JetIO6512", "status=0x01", "ai0=21", "ai1=22")
            Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       form.Check2.CheckState = CheckState.Checked
                       ' Checking Check2 writes the status at once: bit 1 joins bit 0, so holding
                       ' register 1 becomes 3; unchecking Check1 then leaves 2.
                       Assert.Equal(3S, dev.Holding(1))
                       form.Check1.CheckState = CheckState.Unchecked
                       Assert.Equal(2S, dev.Holding(1))
                       ' A channel switched off has its value box set to a single space.
                       Assert.Equal(" ", form.Text1.Text)
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub PollingFollowsTheInputsOfEnabledChannels()
        ' status 0x09 enables channels 0 and 3 only.
        Using dev As New Device("name=JetIO6512", "status=0x09", "ai0=21", "ai1=22", "ai3=24")
            Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       ' Each Input waits for the device's reply line, so the following tick reads
                       ' the new values.
                       dev.Input("ai0=35")
                       dev.Input("ai1=36")
                       dev.Input("ai3=-7")
                       ' One tick refreshes only enabled channels: Text1 and Text4 follow to 35
                       ' and -7, while Text2 stays blank though ai1 changed to 36.
                       Ui.Tick(form.Timer1)
                       Assert.Equal({"35", "", "-7"}, {form.Text1.Text, form.Text2.Text.Trim(), form.Text4.Text})
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateWritesTheChosenRangeAsItsGainCode()
        Using dev As New Device("name=JetIO6512", "range=0x20")
            Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       ' range=0x20 selects index 0, as 0x23 selected index 3 above.
                       Assert.Equal(0, form.cmoInputRange.SelectedIndex)
                       form.cmoInputRange.SelectedIndex = 8
                       ' Choosing index 8 and pressing Update writes &H28 to holding register 2.
                       form.cmdUpdate.PerformClick()
                       Assert.Equal(&H28S, dev.Holding(2))
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub WatchdogBoxAndUpdate()
        Using dev As New Device("name=JetIO6512")
            Dim shown As List(Of String) = Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       form.chkWatchDog.CheckState = CheckState.Checked
                       ' Checking the box writes 1 to holding register 0 right away, before any
                       ' Update.
                       Assert.Equal(1S, dev.Holding(0))
                       form.txtWdTimer.Text = "2.5"
                       form.cmdWUpdate.PerformClick()
                       Dim enabled As Byte, timer As Double
                       JetIO6512.JetIOAPI.SYS_GetWatchDogConfig(dev.Handle(), enabled, timer)
                       ' Update with 2.5 sets the timer to 2.5 and leaves the watchdog enabled.
                       Assert.Equal({1.0, 2.5}, {CDbl(enabled), timer})
                       form.chkWatchDog.CheckState = CheckState.Unchecked
                       Assert.Equal(0S, dev.Holding(0))
                       form.txtWdTimer.Text = "abc"
                       ' Non-numeric text raises the only message of this test and leaves the
                       ' device's timer at 2.5.
                       form.cmdWUpdate.PerformClick()
                       JetIO6512.JetIOAPI.SYS_GetWatchDogConfig(dev.Handle(), enabled, timer)
                       Assert.Equal(2.5, timer)
                       form.Close()
                   End Sub)
            Assert.Equal({"Please Input a Number!"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub CloseAndWindowCloseReleaseTheModule()
        Using dev As New Device("name=JetIO6512", "status=0x01", "ai0=21")
            Ui.Run(Sub()
                       Dim form As Form2 = Ui.Open(Of Form2)(dev.Address)
                       Dim session As Integer = Ui.Session(form)
                       ' Close disables the controls and timer, clears the module name, and
                       ' releases the session, so releasing it again fails.
                       form.cmdClose.PerformClick()
                       Assert.True(form.cmdOpen.Enabled)
                       Assert.False(form.cmdClose.Enabled OrElse form.Check1.Enabled OrElse form.Timer1.Enabled)
                       Assert.Equal("", form.txtModulName.Text)
                       Assert.True(Ui.Released(session))
                       ' Open uses the address still in the box and gets a new, working session.
                       form.cmdOpen.PerformClick()
                       session = Ui.Session(form)
                       Assert.Equal(0, JetIO6512.JetIO6512API.RTD_GetAI(session, 0, 0.0))
                       form.Close()
                       ' Closing the window releases the session too, with no Close click.
                       Assert.True(Ui.Released(session))
                   End Sub)
        End Using
    End Sub

End Class
