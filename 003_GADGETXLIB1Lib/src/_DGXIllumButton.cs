namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface for the illuminated button. The Guid and the DispIds must match the
    /// control's type library.
    /// </summary>
    [InterfaceType((short) 2), ComImport, Guid("375D5EA5-A9A6-493D-BF83-24E3914B824B"), TypeLibType((short) 4112)]
    public interface _DGXIllumButton
    {
        /// <summary>
        /// DispId 0x17 is specific to this control, and the switch, light and panel each use a
        /// different id for the same method, so the ids cannot be copied between interfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x17), TypeLibFunc((short) 0x40)]
        void SetToDefaultSize();
        /// <summary>
        /// DispId -552 is the standard OLE id for AboutBox, and it is shared by every control here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
    }
}
