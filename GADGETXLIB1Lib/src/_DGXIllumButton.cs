/*
 * Declares the hidden dispatch interface of the illuminated button control. Each property and
 * method is reached through IDispatch by its DispId, so renumbering or reusing an id sends calls
 * to a different member. Properties 1 to 22 cover the id, the ButtonDown and LampOn states, three
 * text strings with their font and colour, blinking, the action and lamp modes, sizing and the
 * enabled state. SetToDefaultSize sits at 23 and AboutBox at the stock id -552.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, Guid("375D5EA5-A9A6-493D-BF83-24E3914B824B"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DGXIllumButton
    {
        /// <summary>
        /// DispId 23 is specific to this control, and the switch, light and panel each use a
        /// different id for the same method, so the ids cannot be copied between interfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(23), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetToDefaultSize();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
        /// <summary>
        /// Id 1 here is a property, while id 1 on the button event interface is OnChange; ids are
        /// unique only within one interface.
        /// </summary>
        [DispId(1)]
        int GadgetID { get; set; }
        [DispId(2)]
        bool ButtonDown { get; set; }
        [DispId(3)]
        bool LampOn { get; set; }
        [DispId(4)]
        stdole.StdFont Font { get; set; }
        [DispId(5)]
        string Text1 { get; set; }
        [DispId(6)]
        string Text2 { get; set; }
        [DispId(7)]
        string Text3 { get; set; }
        [DispId(8)]
        uint TextColor { get; set; }
        [DispId(9)]
        int TextLines { get; set; }
        [DispId(10)]
        int Style { get; set; }
        [DispId(11)]
        bool Blink { get; set; }
        [DispId(12)]
        enumBlinkSpeed BlinkSpeed { get; set; }
        [DispId(13)]
        bool Value { get; set; }
        [DispId(14)]
        enumButtonAction ButtonAction { get; set; }
        [DispId(15)]
        enumLampMode LampMode { get; set; }
        [DispId(16)]
        bool Stretch { get; set; }
        [DispId(17)]
        int ControlType { get; set; }
        [DispId(18)]
        int ControlWidth { get; set; }
        [DispId(19)]
        int ControlHeight { get; set; }
        [DispId(20)]
        bool Enabled { get; set; }
        [DispId(21)]
        bool DisabledWarning { get; set; }
        [DispId(22)]
        string DisabledText { get; set; }
    }
}
