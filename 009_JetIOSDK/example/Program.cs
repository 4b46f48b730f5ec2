// Example: the JetIOSDK classes on a module. A JetIO6511 has its enabled thermocouple channels
// and CJC value read; a JetIO6520 gets VALUE output on CHANNEL and its four outputs read back.
//   mono JetIOSDK.Example.exe 127.0.0.1:5020 [CHANNEL VALUE]
using System;
using System.Text;
using JetIOSDK;

static class Program
{
    static int Main(string[] args)
    {
        IntPtr handle;
        uint ret = JetIOAPIr.SYS_Install(out handle, args[0]);
        if (ret != 0)
        {
            Console.WriteLine("SYS_Install returns error code: {0}", ret);
            return 1;
        }
        StringBuilder name = new StringBuilder(20);
        JetIOAPIr.SYS_GetModuleName(handle, name, 20);
        Console.WriteLine("Module: {0}", name);
        if (name.ToString().Contains("6511"))
        {
            byte status;
            JetIO6511r.TC_GetChannelStatus(handle, out status);
            for (byte ch = 0; ch < 8; ch++)
            {
                double value;
                if ((status & (1 << ch)) == 0) continue;
                JetIO6511r.TC_GetAI(handle, ch, out value);
                Console.WriteLine("TC{0}: {1}", ch, value);
            }
            double cjc;
            JetIO6511r.TC_GetCJCValue(handle, out cjc);
            Console.WriteLine("CJC: {0}", cjc);
        }
        else if (name.ToString().Contains("6520"))
        {
            JetIO6520r.AO_SetAO(handle, byte.Parse(args[1]), double.Parse(args[2]));
            double[] outputs = new double[4];
            JetIO6520r.AO_GetAO(handle, 255, outputs);
            Console.WriteLine("AO0-AO3: {0}", string.Join(" ", outputs));
        }
        JetIOAPIr.SYS_Release(handle);
        return 0;
    }
}
