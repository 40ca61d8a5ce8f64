/*
 * Declares the creatable, licensed panel control as a COM class. Its extern methods are invoked on
 * the COM object by DispId, and its events come through _DGXPanelEvents.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ComSourceInterfaces("GADGETXLIB1Lib._DGXPanelEvents\0\0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), Guid("CC55BD7C-D1FC-4DFE-A168-152953C0DAFC")]
    public class GXPanelClass : GADGETXLIB1Lib._DGXPanel, GADGETXLIB1Lib.GXPanel, GADGETXLIB1Lib._DGXPanelEvents_Event
    {
        [DispId(14), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetToDefaultSize();
        /// <summary>
        /// -552 is the standard OLE DispId for showing the control's About box.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
}
