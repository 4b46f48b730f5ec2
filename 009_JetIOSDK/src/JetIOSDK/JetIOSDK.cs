using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace JetIOSDK
{
    /// <summary>
    /// Pack = 1 removes padding, so field order and widths must match the native layout byte for
    /// byte. This struct is 14 bytes: 12 for the values, 1 mask, 1 result.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 1, CharSet = CharSet.Ansi)]
    public struct I6550_COUNTER_INFO
    {
        /// <summary>
        /// The array must be allocated with 6 elements before it is passed to native code.
        /// </summary>
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 6)]
        public UInt16[] pwValues;       ///<  Value of this counter.
        public byte byMask;             ///<  Selects which bits to use.
        public byte byResult;           ///<  Result, 0 or 1.   
    } ;
    [StructLayout(LayoutKind.Sequential, Pack = 1, CharSet = CharSet.Ansi)]
    public struct I6550_LOGIC_RULE_IF
    {
        public UInt64 dwSetCntValue;       ///< Setting for 40 bit Counter.
        public byte byDICh;                ///< Digital Input Channel 0-7
        public byte byOp;                  ///< Operand <, <>, =, >
        public byte byFlag;                ///< 1=Plus, 0=Minus. Above or below.
        public UInt16 wAIValue;            ///< Analog Input value.
        /// <summary>
        /// Padding byte that brings this struct to 14 bytes (8+1+1+1+2+1).
        /// </summary>
        public byte dummy;
    } ;
    [StructLayout(LayoutKind.Sequential, Pack = 1, CharSet = CharSet.Ansi)]
    public struct I6550_LOGIC_RULE
    {
       [MarshalAs(UnmanagedType.ByValArray, SizeConst = 4)]
       public I6550_LOGIC_RULE_IF[] tIf;              ///< How to check conditions.
       [MarshalAs(UnmanagedType.ByValArray, SizeConst = 4)]
       public I6550_LOGIC_RULE_THEN[] tThen ;             ///< What to do when conditions are met.
       /// <summary>
       /// UInt16 limits the interval to 65535 milliseconds.
       /// </summary>
       public UInt16 wChkTime;                  ///< Check conditions every wChkTime millseconds.
       public UInt16 wRelIf;                    ///< If 1 then Relation is AND, if 0 then OR 
       public byte byFlag;                      ///< Bit 0 : Condition: Not or not
       /// <summary>
       /// Padding bytes that must stay in the layout.
       /// </summary>
       [MarshalAs(UnmanagedType.ByValArray, SizeConst = 3)]
       public byte[] dummy;
    };
}
