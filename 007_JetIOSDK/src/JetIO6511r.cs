/*
 * Declares P/Invoke entry points into JetIO6511r.dll as static methods. Each one takes an IntPtr
 * session handle first and returns a uint status code. Results come back through out parameters or
 * a StringBuilder that the caller supplies, and no state is kept on the managed side.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

namespace JetIOSDK
{
    /// <summary>
    /// The class has no fields, so the caller holds the session handle and passes it to every call.
    /// </summary>
    public class JetIO6511r
    {
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_GetCJCValue(IntPtr hSession, out double pdblVoltage);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_SetCJCOffset(IntPtr hSession, double dbOffset);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_CalibrateCJC(IntPtr hSession);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_SetSnmpTrapCount(IntPtr hSession, byte byCount);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_GetSnmpTrapCount(IntPtr hSession, out byte pbyCount);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_SetSnmpTrapIP(IntPtr hSession, byte byChId, [MarshalAs(UnmanagedType.LPTStr)]string lpszIP);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_GetSnmpTrapIP(IntPtr hSession, byte byChId, [MarshalAs(UnmanagedType.LPTStr)]StringBuilder lpszIP);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_ResetSnmpTrap(IntPtr hSession);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_GetAI(IntPtr hSession, byte byChId, out double pdblAI);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_GetChannelStatus(IntPtr hSession, out byte pbyStatus);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_SetChannelStatus(IntPtr hSession, byte byChId, byte byStatus);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_GetInputRange(IntPtr hSession, out byte pbyIR);
        [DllImport("JetIO6511r.dll")]
        public static extern uint TC_SetInputRange(IntPtr hSession, byte byIR);
    }
}
