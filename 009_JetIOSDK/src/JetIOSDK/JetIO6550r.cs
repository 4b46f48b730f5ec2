/*
 * Declares P/Invoke entry points into the native JetIO6550r.dll for a 6550 module's digital I/O:
 * outputs, input and output modes, counters, pulse output, SNMP trap targets, logic rules, and
 * safety and power-on outputs. Each method takes a native handle as its first argument, holds no
 * state of its own, and returns the native uint status unchanged, so callers must check it
 * themselves. The DLL is located, and each export bound, only on the first call to it, so a
 * missing file or export shows up then as DllNotFoundException or EntryPointNotFoundException.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

/*
 * Jet-I/O DLL - 6550 - 搭配 JetIO6550R.DLL
 *     
 * 用C#語言編撰。
 *  
 * 1. 做為引用函式庫，另外還要加入Using語句才會有作用。
 * 2. 因採用DllImport方式導入，也可在App中直接使用。
 *    
 */

namespace JetIOSDK
{
    //JetIO6550r 是DLL檔名。此Class名稱實際無作用。

    public class JetIO6550r
    {
        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetDefault(System.IntPtr Handle);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetDOs(System.IntPtr Handle, byte DOs);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetDIMode(System.IntPtr Handle, out ushort pwMode);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetDIMode(System.IntPtr Handle, ushort wMode);

        /// <summary>
        /// The out struct is filled in by native code, so the managed struct layout must match the
        /// native one field for field, or values land in the wrong members.
        /// </summary>
        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetCounterInfo(System.IntPtr Handle, out I6550_COUNTER_INFO ptCntInfo);

        /// <summary>
        /// ref passes the caller's struct by pointer, so every field is sent as it stands,
        /// including any left at default values.
        /// </summary>
        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetCounterInfo(System.IntPtr Handle, ref I6550_COUNTER_INFO ptCntInfo);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetCounterValue(System.IntPtr Handle, byte byChId, out uint pdwValue);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetDOMode(System.IntPtr Handle, out ushort pwMode);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetDOMode(System.IntPtr Handle, ushort wMode);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetPulseInfo(System.IntPtr Handle, out I6550_PULSE_INFO ptPulseInfo);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetPulseInfo(System.IntPtr Handle, ref I6550_PULSE_INFO ptPulseInfo);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetPulseOutputCount(System.IntPtr Handle, byte byChId, out uint pdwCount);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetPulseOutputCount(System.IntPtr Handle, byte byChId, uint dwCount);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetPulseFreq(System.IntPtr Handle, byte byChId, out uint pdwFreq);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetPulseFreq(System.IntPtr Handle, byte byChId, int nType, uint dwFreq);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetSnmpTrapCount(System.IntPtr Handle, byte byCount);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetSnmpTrapCount(System.IntPtr Handle, out byte pbyCount);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetSnmpTrapIP(System.IntPtr Handle, byte byChId, [MarshalAs(UnmanagedType.LPTStr)] string lpszIP);

        /// <summary>
        /// Native code writes into the StringBuilder in place and is given no length, so its
        /// capacity must be set large enough before the call.
        /// </summary>
        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetSnmpTrapIP(System.IntPtr Handle, byte byChId, [MarshalAs(UnmanagedType.LPTStr)] StringBuilder lpszIP);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_ResetSnmpTrap(System.IntPtr Handle);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetSnmpTrapIpHelper(System.IntPtr hSession, byte byChId, [MarshalAs(UnmanagedType.LPTStr)] string lpszIP, int nOffset);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetSnmpTrapIpHelper(System.IntPtr hSession, byte byChId, [MarshalAs(UnmanagedType.LPTStr)] StringBuilder lpszIP, int nOffset);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetLogicRules(System.IntPtr Handle, byte byRuleId, out I6550_LOGIC_RULE pRules);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetLogicRules(System.IntPtr Handle, byte byRuleId, ref I6550_LOGIC_RULE pRules);

        /// <summary>
        /// The byte array travels as a bare pointer to its first element with no length attached,
        /// so native code cannot see its size.
        /// </summary>
        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetPPIO(System.IntPtr Handle, int nType, [MarshalAs(UnmanagedType.LPArray)] byte[] pOpts);

        /// <summary>
        /// The caller must allocate pOpts at least as large as whatever native code writes for the
        /// given nType, since it is filled in place.
        /// </summary>
        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_GetPPIO(System.IntPtr Handle, int nType, [MarshalAs(UnmanagedType.LPArray)] byte[] pOpts);

        /// <summary>
        /// DIs is filled in place through a bare pointer and must be sized by the caller, while DOs
        /// comes back as a single byte.
        /// </summary>
        [DllImport("JetIO6550r.dll")]
        /* static Digital I/O */
        public static extern uint DIO_GetDIO(IntPtr Handle, [MarshalAs(UnmanagedType.LPArray)] byte[] DIs, out byte DOs);

        /// <summary>
        /// bDO is marshalled by default as a 4-byte Win32 BOOL rather than a one-byte value.
        /// </summary>
        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetDO(IntPtr Handle, byte BitPos, bool bDO);

        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetSafetyDO(IntPtr Handle);
        
        [DllImport("JetIO6550r.dll")]
        public static extern uint DIO_SetPowerOnDO(IntPtr Handle);
    }
}
