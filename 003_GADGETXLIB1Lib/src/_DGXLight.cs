namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface for the light. The Guid must match the control's type library.
    /// </summary>
    [ComImport, Guid("218650A5-55DA-4AEA-95C1-F5BDC23DF5A5"), TypeLibType((short) 4112), InterfaceType((short) 2)]
    public interface _DGXLight
    {
        /// <summary>
        /// The light uses DispId 0x16 here, where the illuminated button uses 0x17.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16), TypeLibFunc((short) 0x40)]
        void SetToDefaultSize();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
    }
}
