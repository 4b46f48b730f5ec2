/*
 * Declares P/Invoke entry points into JetIOAPIr.dll for session setup and module-wide services
 * such as passwords, watchdog, identity and raw value reads and writes. SYS_Install produces the
 * handle that every other call here takes as its first argument, so it comes first and SYS_Release
 * last. Each returns the native uint status unchanged.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

namespace JetIOSDK
{
    public class JetIOAPIr
    {
        /// <summary>
        /// With no CharSet given, Address is marshalled as an ANSI string by default.
        /// </summary>
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_Install(out IntPtr oHandle, string Address);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_Release (IntPtr Handle);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetPassword(IntPtr Handle, out JETIO_PASSWORD ptPassword); 

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_SetPassword(IntPtr Handle, ref JETIO_PASSWORD ptPassword); 

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_ResotreCoeff(IntPtr Handle); //Restore Calibration.

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_EnableWatchDog(IntPtr Handle);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_DisableWatchDog(IntPtr Handle);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_ResetWatchDog(IntPtr Handle);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetResetStatus(IntPtr Handle, out UInt16 pwVal);

        /// <summary>
        /// Native code fills the StringBuilder in place, and nSize tells it how much room there is,
        /// so nSize must not exceed the builder's capacity.
        /// </summary>
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetModuleName(IntPtr Handle, StringBuilder ModuleName, Int32 nSize);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetModuleFirmware(IntPtr Handle, StringBuilder FirmwareVer, Int32 nSize);

        /// <summary>
        /// Both bool values are marshalled by default as 4-byte Win32 BOOL, not one-byte values.
        /// </summary>
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetWatchDogConfig(IntPtr Handle, out bool Enable, out double WDTimer);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_SetWatchDogConfig(IntPtr Handle, bool Enable, double WDTimer);

        /// <summary>
        /// These arrays travel as bare pointers, so native code knows their length only from the
        /// size arguments, which must not exceed the array's real length.
        /// </summary>
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_ReadDiscreteModuleValues(IntPtr hSession, byte byType, uint nAddr, [MarshalAs(UnmanagedType.LPArray)]byte[] pcbData, uint cbSize, uint bitCount);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_ReadModuleValues(IntPtr hSession, byte byType, uint nAddr, [MarshalAs(UnmanagedType.LPArray)]UInt16[] pcwData, uint cwSize, uint wordCount);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_WriteDiscreteModuleValues(IntPtr hSession, uint nAddr, [MarshalAs(UnmanagedType.LPArray)]byte[] pcbData, uint cbSize, uint bitCount, bool bBroadcast);

        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_WriteModuleValues(IntPtr hSession, uint nAddr, [MarshalAs(UnmanagedType.LPArray)]UInt16[] pcwData, uint cwSize, uint wordCount, bool bBroadcast);

    }
}
