/*
 * Declares a runtime-callable wrapper for a licensed COM control whose extern members have no
 * managed body. The runtime forwards each property access and method call to the underlying COM
 * object. The DispId on each member, not its name or position, picks the control member that runs.
 * Properties take DispIds 1 to 22 in sequence, SetToDefaultSize takes 23, and AboutBox takes -552.
 * Events reach handlers through the events interface named in the class attributes.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Instances are created through COM by this Guid. The event source string is a null-separated
    /// list ending in a double null.
    /// </summary>
    [ComImport, Guid("B11B854E-4196-4212-A624-3B75A91EEF30"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("GADGETXLIB1Lib._DGXIllumButtonEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class GXIllumButtonClass : GADGETXLIB1Lib._DGXIllumButton, GADGETXLIB1Lib.GXIllumButton, GADGETXLIB1Lib._DGXIllumButtonEvents_Event
    {
        /// <summary>
        /// Each control class has its own DispId for SetToDefaultSize, so this one cannot be copied
        /// from the other classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(23), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void SetToDefaultSize();
        /// <summary>
        /// -552 is the standard OLE DispId for a control's about box, and it is the same value the
        /// other control classes use.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// GadgetID is DispId 1 here but 3 on GXLightClass, so a DispId cannot be copied between
        /// control classes by property name.
        /// </summary>
        [DispId(1)]
        public virtual extern int GadgetID { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// ButtonDown (2), Value (13) and ButtonAction (14) carry the same DispIds as on
        /// GXButtonClass and _DGXButton.
        /// </summary>
        [DispId(2)]
        public virtual extern bool ButtonDown { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(3)]
        public virtual extern bool LampOn { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Font is passed as a stdole.StdFont COM object, not as managed font data.
        /// </summary>
        [DispId(4)]
        public virtual extern stdole.StdFont Font { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Text1 to Text3 take consecutive DispIds 5 to 7.
        /// </summary>
        [DispId(5)]
        public virtual extern string Text1 { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(6)]
        public virtual extern string Text2 { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(7)]
        public virtual extern string Text3 { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// TextColor is declared uint, so a value above int.MaxValue, such as 0xFF000000, fits here
        /// where an int would not.
        /// </summary>
        [DispId(8)]
        public virtual extern uint TextColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(9)]
        public virtual extern int TextLines { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(10)]
        public virtual extern int Style { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(11)]
        public virtual extern bool Blink { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// BlinkSpeed uses the same enumBlinkSpeed type as GXLightClass, but there it is DispId 6.
        /// </summary>
        [DispId(12)]
        public virtual extern enumBlinkSpeed BlinkSpeed { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(13)]
        public virtual extern bool Value { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(14)]
        public virtual extern enumButtonAction ButtonAction { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(15)]
        public virtual extern enumLampMode LampMode { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(16)]
        public virtual extern bool Stretch { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(17)]
        public virtual extern int ControlType { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// ControlWidth is 18 and ControlHeight 19 here, the reverse of GXLightClass, where
        /// ControlHeight is 17 and ControlWidth 18.
        /// </summary>
        [DispId(18)]
        public virtual extern int ControlWidth { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(19)]
        public virtual extern int ControlHeight { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Enabled, DisabledWarning and DisabledText take 20 to 22, the last property numbers
        /// before SetToDefaultSize at 23.
        /// </summary>
        [DispId(20)]
        public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(21)]
        public virtual extern bool DisabledWarning { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(22)]
        public virtual extern string DisabledText { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
    }
}
