using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using JetIOSDK;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>The module stand-in, started on a free port with the given settings.</summary>
sealed class Device : IDisposable
{
    public readonly string Address;
    readonly Process proc;
    IntPtr session;

    public Device(params string[] settings)
    {
        var listener = new TcpListener(IPAddress.Loopback, 0);
        listener.Start();
        int port = ((IPEndPoint)listener.LocalEndpoint).Port;
        listener.Stop();
        string dir = AppDomain.CurrentDomain.BaseDirectory;
        while (!File.Exists(Path.Combine(dir, "stubs/jetio/jetio-device")))
            dir = Path.GetDirectoryName(dir.TrimEnd('/'));
        var info = new ProcessStartInfo(Path.Combine(dir, "stubs/jetio/jetio-device"), "port=" + port + " " + string.Join(" ", settings))
        {
            UseShellExecute = false, RedirectStandardInput = true, RedirectStandardOutput = true
        };
        proc = Process.Start(info);
        proc.StandardOutput.ReadLine();
        Address = "127.0.0.1:" + port;
    }

    /// <summary>Changes an input, such as "di=0x21", and waits until the device took it.</summary>
    public void Input(string setting)
    {
        proc.StandardInput.WriteLine(setting);
        proc.StandardInput.Flush();
        proc.StandardOutput.ReadLine();
    }

    /// <summary>A session of the test's own, for reading and writing the device.</summary>
    public IntPtr Handle()
    {
        if (session == IntPtr.Zero) Assert.Equal(0u, JetIOAPIr.SYS_Install(out session, Address));
        return session;
    }

    public ushort Holding(uint addr)
    {
        var value = new ushort[1];
        Assert.Equal(0u, JetIOAPIr.SYS_ReadModuleValues(Handle(), 3, addr, value, 1, 1));
        return value[0];
    }

    public byte Coils()
    {
        var value = new byte[1];
        Assert.Equal(0u, JetIOAPIr.SYS_ReadDiscreteModuleValues(Handle(), 0, 0, value, 1, 8));
        return value[0];
    }

    public void Dispose()
    {
        if (session != IntPtr.Zero) JetIOAPIr.SYS_Release(session);
        session = IntPtr.Zero;
        if (!proc.HasExited) proc.Kill();
        proc.WaitForExit();
    }
}

/// <summary>Drives forms on a UI thread of their own, as the program does.</summary>
static class Ui
{
    const BindingFlags Hidden = BindingFlags.NonPublic | BindingFlags.Instance;

    /// <summary>
    /// Runs the action on a new UI thread. Message boxes that come up are closed, and their texts
    /// returned in order.
    /// </summary>
    public static List<string> Run(Action action)
    {
        var shown = new List<string>();
        Exception failure = null;
        var t = new Thread(() =>
        {
            var closer = new System.Windows.Forms.Timer { Interval = 50 };
            closer.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                    if (f.GetType().Name == "MessageBoxForm" && f.Visible)
                    {
                        shown.Add((string)f.GetType().GetField("msgbox_text", Hidden).GetValue(f));
                        f.Close();
                    }
            };
            closer.Start();
            try { action(); }
            catch (Exception ex) { failure = ex; }
            closer.Dispose();
        });
        t.SetApartmentState(ApartmentState.STA);
        t.Start();
        t.Join();
        if (failure != null) throw new Exception(failure.Message, failure);
        return shown;
    }

    public static T Get<T>(Control form, string name) where T : Control
    {
        return (T)form.Controls.Find(name, true)[0];
    }

    public static object Field(object target, string name)
    {
        return target.GetType().GetField(name, Hidden).GetValue(target);
    }

    /// <summary>A click on a control, as the mouse makes it.</summary>
    public static void Click(Control control)
    {
        typeof(Control).GetMethod("OnClick", Hidden).Invoke(control, new object[] { EventArgs.Empty });
    }

    /// <summary>One tick of a timer.</summary>
    public static void Tick(object timer)
    {
        typeof(System.Windows.Forms.Timer).GetMethod("OnTick", Hidden).Invoke(timer, new object[] { EventArgs.Empty });
    }
}
