/*
 * Declares the memory layouts shared with native calls; each struct is sequential with Pack = 1,
 * so fields sit back to back with no padding, and fixed-size arrays are laid inline.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

namespace JetIOSDK
{
    [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi, Pack = 1)]
    public struct JETIO_PASSWORD
    {
        /// <summary>
        /// With default marshaling a bool field in a struct takes four bytes, so szPasswd starts at
        /// offset 4.
        /// </summary>
        public bool bEnabled;

        /// <summary>
        /// Seven chars are laid inline; under CharSet.Ansi each marshals as one byte, and the array
        /// must be allocated with seven elements before marshaling.
        /// </summary>
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 7)]
        public char[] szPasswd;
    }

    [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi, Pack = 1)]
    internal struct I6550_PPIO_CONNECT_OPT
    {
        public UInt32 dwSize;
        public UInt32 dwFlags;
        public StringBuilder lpszAddr;
    }

    [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi, Pack = 1)]
    internal struct I6550_PPIO_STATUS
    {
        public UInt32 dwSize;
        public Int16 wDeviceId;
        public Int16 wActive;
    }

    [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Ansi, Pack = 1)]
    internal struct I6550_PPIO_VALUE
    {
        public UInt32 dwSize;
        public Int16 wDInp;
        public Int16 wDOut;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct I6550_PULSE_INFO
    {
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 5)]
        public UInt16[] pwValues;
        public Byte byMask;
        public Byte byResult;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct I6550_LOGIC_RULE_THEN
    {
        public Byte byDIOCh;
        public Byte byAct;
        public Byte byFlag;
        public UInt16 wSetAOValue;
        /// <summary>
        /// Fills the struct to 8 bytes: three single bytes, then wSetAOValue at offset 3, then
        /// these 3.
        /// </summary>
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 3)]
        public Byte[] dummy;
    }

    /// <summary>
    /// The analog-output config block: bytes 0 to 3 the output range of each channel, 4 to 7 the
    /// slew rate of each channel, 8 to 12 the rest.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct I6520_PARAM
    {
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 13)]
        public byte[] byParam;
    }
}
