/*
 * Exposes the light's dispatch members: a hidden resize call, the stock about box and twenty-one
 * properties at DispIds 1 to 21 covering lamp colors and state, blinking, up to five text lines,
 * font and size, and the enabled state with its warning text.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface for the light. The Guid must match the control's type library.
    /// </summary>
    [ComImport, Guid("218650A5-55DA-4AEA-95C1-F5BDC23DF5A5"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DGXLight
    {
        /// <summary>
        /// The light uses DispId 22 here, where the illuminated button uses 23.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(22), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetToDefaultSize();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
        /// <summary>
        /// OnColor and OffColor both take enumLampColor, unlike TextColor, which is a raw uint.
        /// </summary>
        [DispId(1)]
        enumLampColor OnColor { get; set; }
        [DispId(2)]
        enumLampColor OffColor { get; set; }
        [DispId(3)]
        int GadgetID { get; set; }
        [DispId(4)]
        bool Blink { get; set; }
        [DispId(5)]
        bool LampOn { get; set; }
        [DispId(6)]
        enumBlinkSpeed BlinkSpeed { get; set; }
        [DispId(7)]
        string Text1 { get; set; }
        [DispId(8)]
        string Text2 { get; set; }
        [DispId(9)]
        string Text3 { get; set; }
        /// <summary>
        /// Text4 and Text5 have no counterpart on the illuminated button, which stops at Text3.
        /// </summary>
        [DispId(10)]
        string Text4 { get; set; }
        [DispId(11)]
        string Text5 { get; set; }
        [DispId(12)]
        bool Stretch { get; set; }
        [DispId(13)]
        stdole.StdFont Font { get; set; }
        [DispId(14)]
        uint TextColor { get; set; }
        [DispId(15)]
        int TextLines { get; set; }
        [DispId(16)]
        int ControlType { get; set; }
        /// <summary>
        /// ControlHeight comes before ControlWidth here, at 17 and 18, the reverse of the
        /// illuminated button, so ids cannot be copied across by name order.
        /// </summary>
        [DispId(17)]
        int ControlHeight { get; set; }
        [DispId(18)]
        int ControlWidth { get; set; }
        [DispId(19)]
        bool Enabled { get; set; }
        [DispId(20)]
        bool DisabledWarning { get; set; }
        [DispId(21)]
        string DisabledText { get; set; }
    }
}
