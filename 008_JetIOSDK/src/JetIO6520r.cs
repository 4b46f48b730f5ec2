/*
 * Declares the native entry points for an analog output module: configuration, per-channel output
 * values, power-on values and SNMP trap settings. Each call takes a session handle first and
 * returns a uint status code.
 */
using System;
using System.Text;

namespace JetIOSDK
{
    /// <summary>
    /// JetIO6520r.cs
    /// </summary>
    public class JetIO6520r
    {
        //	AO Config API
        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_SetConfig(IntPtr hSession, ref I6520_PARAM pParams);

        /// <summary>
        /// The library fills the struct through the out parameter, so the caller needs no initial
        /// value.
        /// </summary>
        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_GetConfig(IntPtr hSession, out I6520_PARAM pParams);

        /// <summary>
        /// The array is passed as a pointer to its first element, so the caller must allocate it
        /// large enough for whatever the library writes.
        /// </summary>
        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_GetAO(IntPtr hSession, byte byChId,
                                   [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPArray)] double[] pdblAO);

        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_SetAO(IntPtr hSession, byte byChId, double dblAO);
        
        /// <summary>
        /// Returns a raw 16-bit value, unlike the double used by AO_GetAO and AO_SetAO.
        /// </summary>
        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_GetPowerOnValue(IntPtr hSession, byte byChId, out UInt16 pwVal);

        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_SetPowerOnValue(IntPtr hSession, byte byChId);
        
        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_SetSnmpTrapCount(IntPtr hSession, byte byCount);
        
        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_GetSnmpTrapCount(IntPtr hSession, out byte pbyCount);
        
        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_SetSnmpTrapIP(IntPtr hSession, byte byChId,
                                   [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)] string lpszIP);
        
        /// <summary>
        /// The library writes into the StringBuilder's buffer, so set its capacity before calling.
        /// </summary>
        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_GetSnmpTrapIP(IntPtr hSession, byte byChId,
                                   [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)] StringBuilder lpszIP);
        
        [System.Runtime.InteropServices.DllImport("JetIO6520r.dll")]
        public static extern uint AO_ResetSnmpTrap(IntPtr hSession);
    }
}
