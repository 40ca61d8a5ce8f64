namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Instances are created through COM by this Guid. The event source string is a null-separated
    /// list ending in a double null.
    /// </summary>
    [ComImport, Guid("A02271FA-E2DF-4EF7-A37A-3F0F7201E721"), ClassInterface(ClassInterfaceType.None), TypeLibType((short) 38), ComSourceInterfaces("GADGETXLIB1Lib._DGXLightEvents\0\0")]
    public class GXLightClass : GADGETXLIB1Lib._DGXLight, GADGETXLIB1Lib.GXLight, GADGETXLIB1Lib._DGXLightEvents_Event
    {
        /// <summary>
        /// The DispId is specific to this control, and calls are dispatched by this number.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40), DispId(0x16)]
        public virtual extern void SetToDefaultSize();
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
    }
}
