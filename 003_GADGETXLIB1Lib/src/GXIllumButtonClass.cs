namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Instances are created through COM by this Guid. The event source string is a null-separated
    /// list ending in a double null.
    /// </summary>
    [ComImport, Guid("B11B854E-4196-4212-A624-3B75A91EEF30"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("GADGETXLIB1Lib._DGXIllumButtonEvents\0\0"), TypeLibType((short) 38)]
    public class GXIllumButtonClass : GADGETXLIB1Lib._DGXIllumButton, GADGETXLIB1Lib.GXIllumButton, GADGETXLIB1Lib._DGXIllumButtonEvents_Event
    {
        /// <summary>
        /// Each control class has its own DispId for SetToDefaultSize, so this one cannot be copied
        /// from the other classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x17), TypeLibFunc((short) 0x40)]
        public virtual extern void SetToDefaultSize();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
}
