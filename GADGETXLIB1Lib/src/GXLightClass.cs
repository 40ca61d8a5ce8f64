/*
 * Declares a runtime-callable wrapper for a licensed COM control whose extern members have no
 * managed body. The runtime forwards each property access and method call to the underlying COM
 * object. The DispId on each member selects the control member that runs, so changing a number
 * sends the call to a different member. Properties take DispIds 1 to 21, SetToDefaultSize takes
 * 22, and AboutBox takes the standard about-box DispId -552. Events arrive through the events
 * interface named in the class attributes.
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
    [ComImport, Guid("A02271FA-E2DF-4EF7-A37A-3F0F7201E721"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), ComSourceInterfaces("GADGETXLIB1Lib._DGXLightEvents\0\0")]
    public class GXLightClass : GADGETXLIB1Lib._DGXLight, GADGETXLIB1Lib.GXLight, GADGETXLIB1Lib._DGXLightEvents_Event
    {
        /// <summary>
        /// The DispId is specific to this control, and calls are dispatched by this number.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(22)]
        public virtual extern void SetToDefaultSize();
        /// <summary>
        /// AboutBox uses -552, the standard OLE about-box DispId, matching the other control
        /// classes.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
        /// <summary>
        /// OnColor and OffColor share the enumLampColor type and take DispIds 1 and 2.
        /// </summary>
        [DispId(1)]
        public virtual extern enumLampColor OnColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(2)]
        public virtual extern enumLampColor OffColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// GadgetID is DispId 3 here but 1 on GXIllumButtonClass.
        /// </summary>
        [DispId(3)]
        public virtual extern int GadgetID { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Blink (4), LampOn (5) and BlinkSpeed (6) are numbered differently from the same names on
        /// GXIllumButtonClass, where they are 11, 3 and 12.
        /// </summary>
        [DispId(4)]
        public virtual extern bool Blink { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(5)]
        public virtual extern bool LampOn { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(6)]
        public virtual extern enumBlinkSpeed BlinkSpeed { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Text1 to Text5 take consecutive DispIds 7 to 11, two more text properties than
        /// GXIllumButtonClass declares.
        /// </summary>
        [DispId(7)]
        public virtual extern string Text1 { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(8)]
        public virtual extern string Text2 { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(9)]
        public virtual extern string Text3 { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(10)]
        public virtual extern string Text4 { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(11)]
        public virtual extern string Text5 { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(12)]
        public virtual extern bool Stretch { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Font and TextColor come after the text properties here, at 13 and 14, whereas
        /// GXIllumButtonClass numbers them 4 and 8.
        /// </summary>
        [DispId(13)]
        public virtual extern stdole.StdFont Font { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(14)]
        public virtual extern uint TextColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(15)]
        public virtual extern int TextLines { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(16)]
        public virtual extern int ControlType { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// ControlHeight comes before ControlWidth here (17, 18), the reverse of GXIllumButtonClass
        /// (19, 18).
        /// </summary>
        [DispId(17)]
        public virtual extern int ControlHeight { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(18)]
        public virtual extern int ControlWidth { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Enabled, DisabledWarning and DisabledText take 19 to 21, so SetToDefaultSize follows at
        /// 22.
        /// </summary>
        [DispId(19)]
        public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(20)]
        public virtual extern bool DisabledWarning { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(21)]
        public virtual extern string DisabledText { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
    }
}
