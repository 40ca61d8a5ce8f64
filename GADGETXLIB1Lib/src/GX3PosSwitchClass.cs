/*
 * Declares the creatable 3-position switch control as a COM class. Its extern members are carried
 * out by the COM object at the DispIds they carry, and its events come through
 * _DGX3PosSwitchEvents.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ComSourceInterfaces("GADGETXLIB1Lib._DGX3PosSwitchEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), Guid("3B1CDDC3-3A3E-435F-ADA8-BD0838882D41"), ClassInterface(ClassInterfaceType.None)]
    public class GX3PosSwitchClass : GADGETXLIB1Lib._DGX3PosSwitch, GADGETXLIB1Lib.GX3PosSwitch, GADGETXLIB1Lib._DGX3PosSwitchEvents_Event
    {
        [DispId(20), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetToDefaultSize();
        /// <summary>
        /// DispId -552 is the standard OLE identifier for the About box.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
    }
}
