/*
 * Wraps JetIOAPIr.dll through P/Invoke for connecting, device settings, watchdog control and
 * MODBUS-style reads and writes. SYS_Install fills an IntPtr handle for the given address string.
 * That handle is then passed as the first argument to the other calls until SYS_Release ends the
 * connection. Each call returns a uint status code, and data comes back through out or ref
 * parameters, StringBuilder buffers or arrays the caller owns.
 */
using System;
using System.Text;
using System.Runtime.InteropServices; // DllImport; [MarshalAs(UnmanagedType.LPTStr)]

namespace JetIOSDK
{
    /// <summary>
    /// Buffer rules shared by the methods: a StringBuilder argument must be allocated with at least
    /// nSize capacity before the call. The byte[] and ushort[] arrays are passed as LPArray
    /// pointers to their first element, so cbSize or cwSize gives the array length, while bitCount
    /// or wordCount sets how many values are moved. The bool parameters use default marshaling as a
    /// four-byte Win32 BOOL. JETIO_PASSWORD is passed by out when read and by ref when written.
    /// </summary>
    public class JetIOAPIr
    {
        // 與硬體連線。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_Install(out IntPtr oHandle, string Address);
        // 與硬體斷線。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_Release(IntPtr Handle);
        // 取得硬體密碼。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetPassword(IntPtr Handle, out JETIO_PASSWORD ptPassword);
        // 設定新硬體密碼。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_SetPassword(IntPtr Handle, ref JETIO_PASSWORD ptPassword);
        // 回復硬體工廠設定值。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_ResotreCoeff(IntPtr Handle);
        // 啟動watchdog。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_EnableWatchDog(IntPtr Handle);
        // 關閉watchdog。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_DisableWatchDog(IntPtr Handle);
        // 重置watchdog。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_ResetWatchDog(IntPtr Handle);
        // 取得硬體上次關閉的原因。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetResetStatus(IntPtr Handle, out ushort pwVal);
        // 取得硬體名稱。        
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetModuleName(IntPtr Handle, StringBuilder ModuleName, int nSize);
        // 取得硬體韌體版本。        
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetModuleFirmware(IntPtr Handle, StringBuilder FirmwareVer, int nSize);
        // 取得硬體watchdog設定值。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_GetWatchDogConfig(IntPtr Handle, out bool Enable, out double WDTimer);
        // 設定硬體watchdog設定值。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_SetWatchDogConfig(IntPtr Handle, bool Enable, double  WDTimer);

        //====================================== 
        // MODBUS
        // 讀取離散標籤值。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_ReadDiscreteModuleValues(IntPtr hSession, byte byType, uint nAddr, [MarshalAs(UnmanagedType.LPArray)]byte[] pcbData, uint cbSize, uint bitCount);
        // 讀取類比標籤值。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_ReadModuleValues(IntPtr hSession, byte byType, uint nAddr, [MarshalAs(UnmanagedType.LPArray)]ushort[] pcwData, uint cwSize, uint wordCount);
        // 寫入離散標籤值。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_WriteDiscreteModuleValues(IntPtr hSession, uint nAddr, [MarshalAs(UnmanagedType.LPArray)]byte[] pcbData, uint cbSize, uint bitCount, bool bBroadcast);
        // 寫入類比標籤值。
        [DllImport("JetIOAPIr.dll")]
        public static extern uint SYS_WriteModuleValues(IntPtr hSession, uint nAddr, [MarshalAs(UnmanagedType.LPArray)]ushort[] pcwData, uint cwSize, uint wordCount, bool bBroadcast);

    }
}
