/*
 * Declares the creatable, licensed switch control as a COM class. Its extern methods are invoked
 * on the COM object by DispId, and its events come through _DGXSwitchEvents.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("2A43692D-2B7C-4FD1-B13A-34A3CFD8714A"), ComSourceInterfaces("GADGETXLIB1Lib._DGXSwitchEvents\0\0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class GXSwitchClass : GADGETXLIB1Lib._DGXSwitch, GADGETXLIB1Lib.GXSwitch, GADGETXLIB1Lib._DGXSwitchEvents_Event
    {
        [DispId(19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void SetToDefaultSize();
        /// <summary>
        /// -552 is the standard OLE DispId for showing the control's About box.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
    }
}
