/*
 * Declares the hidden dispatch interface of the switch control, which exposes only
 * SetToDefaultSize and AboutBox, both called through IDispatch by DispId.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, Guid("0917CDE2-8712-4D12-B1ED-6341D71475F6")]
    public interface _DGXSwitch
    {
        /// <summary>
        /// The switch uses DispId 19 for SetToDefaultSize.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(19), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetToDefaultSize();
        /// <summary>
        /// -552 is the stock OLE AboutBox id, which the panel and illuminated button interfaces
        /// also use.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
    }
}
