/*
 * Tests Form1 on a UI thread of its own through Ui.Run, against a Device process started per test
 * and read through the test's own session. Open fills the address and clicks Open. Pattern folds a
 * row of check boxes into one integer so each row compares in one assertion.
 */
using System;
using System.Windows.Forms;
using JetIO6550;
using JetIOSDK;
using Xunit;

/// <summary>009_JetIOSDK/src/JetIO6550: Form1, the digital I/O module in C#.</summary>
public class JetIO6550Tests
{
    /// <summary>
    /// The caller runs this inside Ui.Run and closes the returned form.
    /// </summary>
    static Form1 Open(string address)
    {
        var form = new Form1();
        form.Show();
        Ui.Get<TextBox>(form, "IA").Text = address;
        Ui.Get<Button>(form, "btnOpen").PerformClick();
        return form;
    }

    /// <summary>The boxes' states as a bit pattern, box n in bit n.</summary>
    static int Pattern(Form1 form, string prefix, int count)
    {
        // Box n sets bit n, so DI0 and DI7 checked give 0x81.
        int bits = 0;
        for (int n = 0; n < count; n++)
            if (Ui.Get<CheckBox>(form, prefix + n).Checked) bits |= 1 << n;
        return bits;
    }

    [Fact]
    public void OpenShowsTheModuleOrTheRefusal()
    {
        using (var dev = new Device("name=JetIO6550", "fw=3.01", "di=0x2581"))
        {
            // Coils 1 and 7 are set beforehand, so DO showing 0x82 proves Open reads the outputs
            // back.
            JetIOAPIr.SYS_WriteDiscreteModuleValues(dev.Handle(), 0, new byte[] { 0x82 }, 1, 8, false);
            var shown = Ui.Run(() =>
            {
                var form = Open(dev.Address);
                Assert.Equal("JetIO6550", Ui.Get<TextBox>(form, "MN").Text);
                Assert.Equal("3.01", Ui.Get<TextBox>(form, "FV").Text);
                Assert.False(Ui.Get<CheckBox>(form, "WD").Checked);
                Assert.Equal("0", Ui.Get<TextBox>(form, "WDT").Text);
                // 0x2581 is DI0, DI7, DI8, DI10 and DI13, the device's input setting.
                Assert.Equal(0x2581, Pattern(form, "DI", 14));
                Assert.Equal(0x82, Pattern(form, "DO", 8));
                Assert.True(Ui.Get<CheckBox>(form, "DO0").Enabled && Ui.Get<Button>(form, "SetS").Enabled);
                form.Close();
                // The empty address gives the first message; the killed device makes the real
                // address fail with the second.
                form = Open("");
                dev.Dispose();
                Ui.Get<TextBox>(form, "IA").Text = dev.Address;
                Ui.Get<Button>(form, "btnOpen").PerformClick();
                Assert.True(Ui.Get<Button>(form, "btnOpen").Enabled);
                Assert.False(Ui.Get<Button>(form, "btnClose").Enabled);
                form.Close();
            });
            Assert.Equal(new[] { "Please input IP address!!", "Function SYS_Install returns error code: 15!" }, shown);
        }
    }

    [Fact]
    public void DOClicksSwitchOutputsAndSetSSetPStorePatterns()
    {
        using (var dev = new Device("name=JetIO6550"))
        {
            Ui.Run(() =>
            {
                var form = Open(dev.Address);
                // Each click writes its coil at once: bits 2 and 5 give 0x24.
                Ui.Click(Ui.Get<CheckBox>(form, "DO2"));
                Ui.Click(Ui.Get<CheckBox>(form, "DO5"));
                Assert.Equal(0x24, dev.Coils());
                // SetS stores 0x24, DO2 then goes off and SetP stores 0x20; SetP lands in register
                // 40, SetS in 41.
                Ui.Get<Button>(form, "SetS").PerformClick();
                Ui.Click(Ui.Get<CheckBox>(form, "DO2"));
                Assert.Equal(0x20, dev.Coils());
                Ui.Get<Button>(form, "SetP").PerformClick();
                Assert.Equal(new ushort[] { 0x20, 0x24 }, new[] { dev.Holding(40), dev.Holding(41) });
                form.Close();
            });
        }
    }

    [Fact]
    public void WatchdogPollingCloseAndWindowClose()
    {
        using (var dev = new Device("name=JetIO6550"))
        {
            var shown = Ui.Run(() =>
            {
                var form = Open(dev.Address);
                var wd = Ui.Get<CheckBox>(form, "WD");
                // Checking WD enables the timeout box; Update then writes the watchdog as enabled
                // with timer 3.
                Ui.Click(wd);
                Assert.True(Ui.Get<TextBox>(form, "WDT").Enabled);
                Ui.Get<TextBox>(form, "WDT").Text = "3";
                Ui.Get<Button>(form, "btnUpdate").PerformClick();
                bool enabled;
                double timer;
                JetIOAPIr.SYS_GetWatchDogConfig(dev.Handle(), out enabled, out timer);
                Assert.True(enabled);
                Assert.Equal(3.0, timer);
                // An empty timeout brings up the only message box of this test.
                Ui.Get<TextBox>(form, "WDT").Text = "";
                Ui.Get<Button>(form, "btnUpdate").PerformClick();

                // Inputs and coil 7 change behind the form, and one tick of timer1 must refresh
                // both rows, to 0x3 and 0x80.
                dev.Input("di=0x0003");
                JetIOAPIr.SYS_WriteDiscreteModuleValues(dev.Handle(), 7, new byte[] { 1 }, 1, 1, false);
                Ui.Tick(Ui.Field(form, "timer1"));
                Assert.Equal(0x3, Pattern(form, "DI", 14));
                Assert.Equal(0x80, Pattern(form, "DO", 8));

                // Read before Close so the test can show that Close released it: a later release
                // no longer returns 0.
                var handle = (IntPtr)Ui.Field(form, "mHandle");
                Ui.Get<Button>(form, "btnClose").PerformClick();
                Assert.True(Ui.Get<Button>(form, "btnOpen").Enabled);
                Assert.False(Ui.Get<CheckBox>(form, "DO0").Enabled || wd.Checked);
                Assert.Equal("", Ui.Get<TextBox>(form, "MN").Text);
                Assert.NotEqual(0u, JetIOAPIr.SYS_Release(handle));
                // A session opened after Close outlives the closing of the window.
                IntPtr other;
                // The new session reuses the handle value, and form.Close must leave it alone: its
                // release still returns 0.
                Assert.Equal(0u, JetIOAPIr.SYS_Install(out other, dev.Address));
                Assert.Equal(handle, other);
                form.Close();
                Assert.Equal(0u, JetIOAPIr.SYS_Release(other));
                // The device keeps the watchdog enabled, so reopening shows WD checked; closing an
                // open window releases its session.
                form = Open(dev.Address);
                handle = (IntPtr)Ui.Field(form, "mHandle");
                Assert.True(Ui.Get<CheckBox>(form, "WD").Checked);
                form.Close();
                Assert.NotEqual(0u, JetIOAPIr.SYS_Release(handle));
            });
            Assert.Equal(new[] { "Please input a number!!" }, shown);
        }
    }
}
