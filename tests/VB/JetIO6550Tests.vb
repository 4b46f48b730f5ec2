Imports System.Windows.Forms
Imports JetIO6550

''' <summary>004_JetIO6550: DIODialog, the digital I/O module.</summary>
Public Class JetIO6550Tests

    ''' <summary>The boxes' states as a bit pattern, box n in bit n.</summary>
    Private Shared Function Pattern(ByVal form As DIODialog, ByVal prefix As String, ByVal count As Integer) As Integer
        ' Box n sets bit n, for example CheckDI0 and CheckDI13 checked give &H2001.
        Dim bits As Integer
        For n As Integer = 0 To count - 1
            If CType(form.Controls.Find(prefix & n, True)(0), CheckBox).Checked Then bits = bits Or (1 << n)
        Next
        Return bits
    End Function

    <Fact>
    Public Sub OpenShowsTheInputsAndOutputs()
        ' di=0x2581 should show across the 14 DI boxes.
        Using dev As New Device("name=JetIO6550", "fw=3.01", "di=0x2581")
            Dim outputs As Byte = &H82
            ' Coils &H82 are written through the test's session before the form opens, so the DO
            ' boxes must read them at open.
            SYS_WriteDiscreteModuleValues(dev.Handle(), 0, outputs, 1, 8, 0)
            Ui.Run(Sub()
                       Dim form As DIODialog = Ui.Open(Of DIODialog)(dev.Address)
                       Assert.Equal("JetIO6550", form.txtModulName.Text.Trim())
                       Assert.Equal("3.01", form.txtFirVer.Text.Trim())
                       Assert.Equal(&H2581, Pattern(form, "CheckDI", 14))
                       Assert.Equal(&H82, Pattern(form, "CheckDO", 8))
                       Assert.True(form.CheckDO0.Enabled AndAlso form.cmdSetPowerOn.Enabled AndAlso form.TimerDI.Enabled)
                       form.Close()
                   End Sub)
            ' The coils still read &H82 after the window closed, so neither opening nor closing
            ' changed the outputs.
            Assert.Equal(&H82, dev.Coils())
        End Using
    End Sub

    <Fact>
    Public Sub DOBoxesSwitchTheOutputs()
        Using dev As New Device("name=JetIO6550")
            Ui.Run(Sub()
                       Dim form As DIODialog = Ui.Open(Of DIODialog)(dev.Address)
                       ' Each DO box switches its coil at once: DO3 and DO6 give &H08 Or &H40 =
                       ' &H48.
                       form.CheckDO3.CheckState = CheckState.Checked
                       form.CheckDO6.CheckState = CheckState.Checked
                       Assert.Equal(&H48, dev.Coils())
                       form.CheckDO3.CheckState = CheckState.Unchecked
                       ' Unchecking DO3 clears only its bit, leaving &H40.
                       Assert.Equal(&H40, dev.Coils())
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SetPowerOnAndSafetyStoreThePresentOutputs()
        Using dev As New Device("name=JetIO6550")
            Ui.Run(Sub()
                       Dim form As DIODialog = Ui.Open(Of DIODialog)(dev.Address)
                       form.CheckDO0.CheckState = CheckState.Checked
                       ' Each button stores the outputs of that moment: &H1 here, and &H81 once
                       ' DO7 is also on, in registers 40 and 41.
                       form.cmdSetPowerOn.PerformClick()
                       form.CheckDO7.CheckState = CheckState.Checked
                       form.cmdSetSafety.PerformClick()
                       Assert.Equal({&H1S, &H81S}, {dev.Holding(40), dev.Holding(41)})
                       form.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub PollingWatchdogCloseAndRefusal()
        Using dev As New Device("name=JetIO6550", "di=0x0001")
            Dim shown As List(Of String) = Ui.Run(Sub()
                                                      Dim form As DIODialog = Ui.Open(Of DIODialog)(dev.Address)
                                                      ' The new inputs show after a single tick of
                                                      ' TimerDI.
                                                      dev.Input("di=0x2100")
                                                      Ui.Tick(form.TimerDI)
                                                      Assert.Equal(&H2100, Pattern(form, "CheckDI", 14))
                                                      form.chkWatchDog.CheckState = CheckState.Checked
                                                      form.txtWdTimer.Text = "4"
                                                      form.cmdWUpdate.PerformClick()
                                                      Dim enabled As Byte, timer As Double
                                                      SYS_GetWatchDogConfig(dev.Handle(), enabled, timer)
                                                      ' Update with 4 leaves the watchdog enabled with a 4
                                                      ' second timer.
                                                      Assert.Equal({1.0, 4.0}, {CDbl(enabled), timer})
                                                      form.txtWdTimer.Text = ""
                                                      ' An empty timer text gives the first message.
                                                      form.cmdWUpdate.PerformClick()
                                                      ' Unchecking writes 0 to holding register 0 at once,
                                                      ' without Update.
                                                      form.chkWatchDog.CheckState = CheckState.Unchecked
                                                      Assert.Equal(0S, dev.Holding(0))
                                                      Dim session As Integer = Ui.Session(form)
                                                      ' Close disables the DO boxes and the timer and
                                                      ' releases the session, so a second release fails.
                                                      form.cmdClose.PerformClick()
                                                      Assert.True(form.cmdOpen.Enabled)
                                                      Assert.False(form.cmdClose.Enabled OrElse form.CheckDO0.Enabled OrElse form.TimerDI.Enabled)
                                                      Assert.True(Ui.Released(session))
                                                      ' Open reconnects with the address still in the box;
                                                      ' closing the window then releases that session.
                                                      form.cmdOpen.PerformClick()
                                                      session = Ui.Session(form)
                                                      form.Close()
                                                      Assert.True(Ui.Released(session))
                                                      ' A blank address gives the second message and
                                                      ' leaves Open enabled.
                                                      form = Ui.Open(Of DIODialog)(" ")
                                                      Assert.True(form.cmdOpen.Enabled)
                                                      form.Close()
                                                  End Sub)
            Assert.Equal({"Please Input a Number!", "Please Input the IP address!"}, shown)
        End Using
    End Sub

End Class
