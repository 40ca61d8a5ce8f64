/*
 * Defines the button's hidden dispatch interface: a size reset, the About box at the standard
 * DispId -552, and three read-write properties. All of them are reached by DispId through
 * IDispatch.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AFB663C0-3B86-48CF-839A-D8536F01D133"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DGXButton
    {
        /// <summary>
        /// This DispId must stay equal to the one on GXButtonClass (19).
        /// </summary>
        [DispId(19), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetToDefaultSize();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
        /// <summary>
        /// The DispIds 13, 2 and 14 here must line up with the same properties on GXButtonClass.
        /// </summary>
        [DispId(13)]
        bool Value { get; set; }
        [DispId(2)]
        bool ButtonDown { get; set; }
        [DispId(14)]
        enumButtonAction ButtonAction { get; set; }
    }
}
