/*
 * Declares the creatable button control as a COM class that exposes _DGXButton's members and
 * raises _DGXButtonEvents. Each extern member is carried out by the COM object at the DispId it is
 * marked with.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// FLicensed means creating the control needs a license from it. ClassInterfaceType.None leaves
    /// callers to use the implemented interfaces.
    /// </summary>
    [ComImport, ComSourceInterfaces("GADGETXLIB1Lib._DGXButtonEvents\0\0"), ClassInterface(ClassInterfaceType.None), Guid("09DA2B76-B4E7-4C6A-A3D4-39FDADF71C75"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class GXButtonClass : GADGETXLIB1Lib._DGXButton, GADGETXLIB1Lib.GXButton, GADGETXLIB1Lib._DGXButtonEvents_Event
    {
        /// <summary>
        /// This DispId must stay equal to the one on _DGXButton (19).
        /// </summary>
        [DispId(19), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetToDefaultSize();
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
        /// <summary>
        /// The DispIds 13, 2 and 14 on these properties match those on _DGXButton.
        /// </summary>
        [DispId(13)]
        public virtual extern bool Value { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(2)]
        public virtual extern bool ButtonDown { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(14)]
        public virtual extern enumButtonAction ButtonAction { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
    }
}
