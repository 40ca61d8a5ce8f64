/*
 * Wraps a COM control, identified by the class ID on AxGXLight, as a Windows Forms control and
 * forwards its properties, methods and events between .NET code and the control. AxHost first
 * calls AttachInterfaces, which stores the control's dispatch interface in ocx, and then
 * CreateSink, which connects an AxGXLightEventMulticaster to the control's event interface. Every
 * property and method forwards through ocx and throws InvalidActiveXStateException while ocx is
 * null. Events flow the other way: the control calls the multicaster, which packs the arguments
 * into an event object and calls a Raise method on AxGXLight, which runs the handlers stored in
 * that event's backing delegate field.
 */
#pragma warning disable 1591

namespace AxGADGETXLIB1Lib {
    using System;
    using System.ComponentModel;
    using System.Drawing.Design;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using System.Drawing;
    using System.Windows.Forms;
    using GADGETXLIB1Lib;
    
    
    /// <summary>
    /// The class ID here and the string passed to the base constructor below must name the same COM
    /// class, because AxHost creates the control from that ID.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{a02271fa-e2df-4ef7-a37a-3f0f7201e721}")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    public class AxGXLight : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// The control's dispatch interface, set by AttachInterfaces; it stays null until the
        /// control exists or if the cast there fails, and every member guards on it.
        /// </summary>
        private GADGETXLIB1Lib._DGXLight ocx;
        
        /// <summary>
        /// Receives the control's event calls once CreateSink connects it; its lifetime is tied to
        /// the connection that cookie holds.
        /// </summary>
        private AxGXLightEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle to the event connection made in CreateSink; DetachSink uses it to disconnect, and
        /// it stays null if CreateSink failed before assigning it.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Backing delegate for MouseUpEvent; it and the six fields below start null, and the add
        /// and remove accessors rebuild them. A null field means no handlers, which the Raise
        /// methods check before invoking.
        /// </summary>
        private _DGXLightEvents_MouseUpEventHandler MouseUpEventEvent;
        
        private _DGXLightEvents_MouseMoveEventHandler MouseMoveEventEvent;
        
        private _DGXLightEvents_MouseDownEventHandler MouseDownEventEvent;
        
        private _DGXLightEvents_KeyUpEventHandler KeyUpEventEvent;
        
        private _DGXLightEvents_KeyPressEventHandler KeyPressEventEvent;
        
        private _DGXLightEvents_KeyDownEventHandler KeyDownEventEvent;
        
        /// <summary>
        /// Click from the control carries no arguments, so this field uses the plain
        /// System.EventHandler instead of a custom delegate type.
        /// </summary>
        private System.EventHandler ClickEventEvent;
        
        /// <summary>
        /// Passes the class ID without braces; AxHost parses it into a Guid and creates the ActiveX
        /// control from it when the window handle is created, not here.
        /// </summary>
        public AxGXLight() : 
                base("a02271fa-e2df-4ef7-a37a-3f0f7201e721") {
            // Registers AboutBox with AxHost so the host can show the control's About dialog; that
            // call goes through ocx and throws if the control does not yet exist.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// DispId 1 ties this property to the control's dispatch member. Hidden serialization keeps
        /// the forms designer from writing it to code, so its value is read from and stored in the
        /// control itself. The same pattern repeats for each property up to DispId 21.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual GADGETXLIB1Lib.enumLampColor OnColor {
            get {
                // The guard throws for both the getter and setter while ocx is null, for example
                // before the handle is created or after AttachInterfaces failed; the exception
                // names the property and whether it was a get or a set.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OnColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OnColor;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OnColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OnColor = value;
            }
        }
        
        /// <summary>
        /// Same forwarding as OnColor, with the same enum type, for DispId 2.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual GADGETXLIB1Lib.enumLampColor OffColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OffColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OffColor;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OffColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OffColor = value;
            }
        }
        
        /// <summary>
        /// Forwards an int both ways with no range check on this side; any limits belong to the
        /// control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int GadgetID {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GadgetID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GadgetID;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GadgetID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GadgetID = value;
            }
        }
        
        /// <summary>
        /// A bool passed straight to the control; any effect it has on drawing happens inside the
        /// control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool Blink {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Blink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Blink;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Blink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Blink = value;
            }
        }
        
        /// <summary>
        /// Reads and writes the control's own LampOn value; nothing is cached here, so every get
        /// makes a COM call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool LampOn {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LampOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LampOn;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LampOn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LampOn = value;
            }
        }
        
        /// <summary>
        /// Uses the enumBlinkSpeed type from the interop library, so only values of that enum type
        /// can be assigned without a cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual GADGETXLIB1Lib.enumBlinkSpeed BlinkSpeed {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BlinkSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BlinkSpeed;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BlinkSpeed", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BlinkSpeed = value;
            }
        }
        
        /// <summary>
        /// Text1 through Text5 all forward a string to their own dispatch ID (7 to 11); a null
        /// string goes to the control unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string Text1 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text1", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Text1;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text1", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Text1 = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string Text2 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Text2;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Text2 = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string Text3 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text3", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Text3;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text3", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Text3 = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string Text4 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text4", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Text4;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text4", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Text4 = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string Text5 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text5", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Text5;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Text5", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Text5 = value;
            }
        }
        
        /// <summary>
        /// Forwards a bool to DispId 12 with the same null guard as the other properties.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool Stretch {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Stretch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Stretch;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Stretch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Stretch = value;
            }
        }
        
        /// <summary>
        /// The control's Font member appears here as CtlFont because AxHost already inherits
        /// Control.Font, which is the host window's font and not the font the control uses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.StdFont")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Font CtlFont {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The control returns an OLE font; GetFontFromIFont builds a System.Drawing.Font
                // from it.
                return System.Windows.Forms.AxHost.GetFontFromIFont(this.ocx.Font);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetIFontFromFont turns the .NET font into an OLE font object, and the cast to
                // stdole.StdFont matches the type the control's Font member expects.
                this.ocx.Font = ((stdole.StdFont)(System.Windows.Forms.AxHost.GetIFontFromFont(value)));
            }
        }
        
        /// <summary>
        /// The control stores the color as an unsigned OLE color value, as the alias marks, and
        /// this property converts it to and from System.Drawing.Color.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color TextColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor translates the raw uint from the control into a Color.
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.TextColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor encodes the Color as the uint the control stores.
                this.ocx.TextColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// An int passed unchanged; no bounds are applied here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int TextLines {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TextLines;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextLines = value;
            }
        }
        
        /// <summary>
        /// Forwards an int with no validation; the meaning of each value is decided by the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int ControlType {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ControlType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ControlType;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ControlType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ControlType = value;
            }
        }
        
        /// <summary>
        /// ControlHeight and ControlWidth are the control's own int members and are separate from
        /// the Height and Width the host window inherits from Control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int ControlHeight {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ControlHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ControlHeight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ControlHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ControlHeight = value;
            }
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int ControlWidth {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ControlWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ControlWidth;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ControlWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ControlWidth = value;
            }
        }
        
        /// <summary>
        /// Maps to the control's Enabled member under another name, since Control.Enabled on AxHost
        /// governs the host window instead.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlEnabled {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Enabled;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Enabled = value;
            }
        }
        
        /// <summary>
        /// Forwards a bool to DispId 20.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool DisabledWarning {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisabledWarning", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DisabledWarning;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisabledWarning", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DisabledWarning = value;
            }
        }
        
        /// <summary>
        /// Forwards a string to DispId 21; like the other text properties, null is passed through.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string DisabledText {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisabledText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DisabledText;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisabledText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DisabledText = value;
            }
        }
        
        /// <summary>
        /// Custom add and remove accessors store handlers in MouseUpEventEvent so the Raise method
        /// can invoke them; the other events below follow the same shape.
        /// </summary>
        public event _DGXLightEvents_MouseUpEventHandler MouseUpEvent {
            // Synchronized makes the accessor lock the instance, so two threads adding or removing
            // handlers at once cannot lose an update to the delegate field.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine with a null field returns the added handler alone, so the first
                // subscription needs no special case.
                this.MouseUpEventEvent = ((_DGXLightEvents_MouseUpEventHandler)(System.Delegate.Combine(this.MouseUpEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove returns null when the last handler is removed, returning the
                // field to the no-handler state the Raise method checks for.
                this.MouseUpEventEvent = ((_DGXLightEvents_MouseUpEventHandler)(System.Delegate.Remove(this.MouseUpEventEvent, value)));
            }
        }
        
        public event _DGXLightEvents_MouseMoveEventHandler MouseMoveEvent {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.MouseMoveEventEvent = ((_DGXLightEvents_MouseMoveEventHandler)(System.Delegate.Combine(this.MouseMoveEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.MouseMoveEventEvent = ((_DGXLightEvents_MouseMoveEventHandler)(System.Delegate.Remove(this.MouseMoveEventEvent, value)));
            }
        }
        
        public event _DGXLightEvents_MouseDownEventHandler MouseDownEvent {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.MouseDownEventEvent = ((_DGXLightEvents_MouseDownEventHandler)(System.Delegate.Combine(this.MouseDownEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.MouseDownEventEvent = ((_DGXLightEvents_MouseDownEventHandler)(System.Delegate.Remove(this.MouseDownEventEvent, value)));
            }
        }
        
        public event _DGXLightEvents_KeyUpEventHandler KeyUpEvent {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.KeyUpEventEvent = ((_DGXLightEvents_KeyUpEventHandler)(System.Delegate.Combine(this.KeyUpEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.KeyUpEventEvent = ((_DGXLightEvents_KeyUpEventHandler)(System.Delegate.Remove(this.KeyUpEventEvent, value)));
            }
        }
        
        public event _DGXLightEvents_KeyPressEventHandler KeyPressEvent {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.KeyPressEventEvent = ((_DGXLightEvents_KeyPressEventHandler)(System.Delegate.Combine(this.KeyPressEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.KeyPressEventEvent = ((_DGXLightEvents_KeyPressEventHandler)(System.Delegate.Remove(this.KeyPressEventEvent, value)));
            }
        }
        
        public event _DGXLightEvents_KeyDownEventHandler KeyDownEvent {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.KeyDownEventEvent = ((_DGXLightEvents_KeyDownEventHandler)(System.Delegate.Combine(this.KeyDownEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.KeyDownEventEvent = ((_DGXLightEvents_KeyDownEventHandler)(System.Delegate.Remove(this.KeyDownEventEvent, value)));
            }
        }
        
        /// <summary>
        /// Click handlers receive the AxGXLight itself as sender, because the multicaster passes
        /// its parent.
        /// </summary>
        public event System.EventHandler ClickEvent {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.ClickEventEvent = ((System.EventHandler)(System.Delegate.Combine(this.ClickEventEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ClickEventEvent = ((System.EventHandler)(System.Delegate.Remove(this.ClickEventEvent, value)));
            }
        }
        
        /// <summary>
        /// Also reached through the delegate registered in the constructor; it throws
        /// InvalidActiveXStateException if the control does not exist yet.
        /// </summary>
        public virtual void AboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// Asks the control to resize itself through its own method; the host window's size on this
        /// side is not changed directly here.
        /// </summary>
        public virtual void SetToDefaultSize() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetToDefaultSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetToDefaultSize();
        }
        
        /// <summary>
        /// Called by AxHost after AttachInterfaces, so ocx should already hold the control. Any
        /// exception, including one from a null ocx, is discarded, which leaves no event connection
        /// and means none of the events will fire.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxGXLightEventMulticaster(this);
                // The cookie finds the control's connection point for _DGXLightEvents and
                // registers the multicaster on it; from then on the control calls the
                // multicaster's methods.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(GADGETXLIB1Lib._DGXLightEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Called by AxHost when tearing down the control's connections; any exception is
        /// discarded, including the NullReferenceException raised when CreateSink never set cookie.
        /// </summary>
        protected override void DetachSink() {
            try {
                // Disconnect unregisters the multicaster so the control stops calling it.
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Called by AxHost once the control is created; this is the only place ocx is assigned.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                // GetOcx returns the underlying COM object; if the cast to _DGXLight throws, the
                // exception is discarded and ocx stays null, so every property and method throws
                // afterward.
                this.ocx = ((GADGETXLIB1Lib._DGXLight)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Called only by the multicaster; internal keeps outside code from raising the event
        /// directly.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _DGXLightEvents_MouseUpEvent e) {
            // Skips the call when no handler is attached, since invoking a null delegate would
            // throw.
            if ((this.MouseUpEventEvent != null)) {
                this.MouseUpEventEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseMoveEvent(object sender, _DGXLightEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEventEvent != null)) {
                this.MouseMoveEventEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseDownEvent(object sender, _DGXLightEvents_MouseDownEvent e) {
            if ((this.MouseDownEventEvent != null)) {
                this.MouseDownEventEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyUpEvent(object sender, _DGXLightEvents_KeyUpEvent e) {
            if ((this.KeyUpEventEvent != null)) {
                this.KeyUpEventEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyPressEvent(object sender, _DGXLightEvents_KeyPressEvent e) {
            if ((this.KeyPressEventEvent != null)) {
                this.KeyPressEventEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyDownEvent(object sender, _DGXLightEvents_KeyDownEvent e) {
            if ((this.KeyDownEventEvent != null)) {
                this.KeyDownEventEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the Click handlers with the EventArgs the multicaster created.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
            if ((this.ClickEventEvent != null)) {
                this.ClickEventEvent(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Event data for MouseUp; public mutable fields hold the values exactly as the control passed
    /// them, with no unit or range conversion.
    /// </summary>
    public class _DGXLightEvents_MouseUpEvent {
        
        /// <summary>
        /// button and shift arrive as 16-bit values from the control and are stored unchanged; they
        /// are not translated into MouseButtons or Keys here.
        /// </summary>
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _DGXLightEvents_MouseUpEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same field layout as the MouseUp data, for MouseMove.
    /// </summary>
    public class _DGXLightEvents_MouseMoveEvent {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _DGXLightEvents_MouseMoveEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same field layout again, for MouseDown.
    /// </summary>
    public class _DGXLightEvents_MouseDownEvent {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _DGXLightEvents_MouseDownEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// keyCode is a writable field; the multicaster copies it back to the control after the
    /// handlers run, so a handler can replace the key code.
    /// </summary>
    public class _DGXLightEvents_KeyUpEvent {
        
        public short keyCode;
        
        public short shift;
        
        public _DGXLightEvents_KeyUpEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// A handler may overwrite keyAscii, and that value is what the multicaster hands back to the
    /// control.
    /// </summary>
    public class _DGXLightEvents_KeyPressEvent {
        
        public short keyAscii;
        
        public _DGXLightEvents_KeyPressEvent(short keyAscii) {
            this.keyAscii = keyAscii;
        }
    }
    
    /// <summary>
    /// Like KeyUp, keyCode is written back to the control after the handlers run, while shift is
    /// input only.
    /// </summary>
    public class _DGXLightEvents_KeyDownEvent {
        
        public short keyCode;
        
        public short shift;
        
        public _DGXLightEvents_KeyDownEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// These delegate types define the handler signature for each event; the second argument is one
    /// of the event data classes above.
    /// </summary>
    public delegate void _DGXLightEvents_MouseUpEventHandler(object sender, _DGXLightEvents_MouseUpEvent e);
    
    public delegate void _DGXLightEvents_MouseMoveEventHandler(object sender, _DGXLightEvents_MouseMoveEvent e);
    
    public delegate void _DGXLightEvents_MouseDownEventHandler(object sender, _DGXLightEvents_MouseDownEvent e);
    
    public delegate void _DGXLightEvents_KeyUpEventHandler(object sender, _DGXLightEvents_KeyUpEvent e);
    
    public delegate void _DGXLightEvents_KeyPressEventHandler(object sender, _DGXLightEvents_KeyPressEvent e);
    
    public delegate void _DGXLightEvents_KeyDownEventHandler(object sender, _DGXLightEvents_KeyDownEvent e);
    
    /// <summary>
    ///Event multicaster for GXLight.
    ///</summary>
    public class AxGXLightEventMulticaster : GADGETXLIB1Lib._DGXLightEvents {
        
        /// <summary>
        /// The AxGXLight whose Raise methods receive every event; set once in the constructor.
        /// </summary>
        private AxGXLight parent;
        
        /// <summary>
        /// Created in CreateSink with the owning AxGXLight; a null parent would make each event
        /// call throw a NullReferenceException.
        /// </summary>
        public AxGXLightEventMulticaster(AxGXLight parent) {
            this.parent = parent;
        }
        
        /// <summary>
        ///Wraps the MouseUp event, subscribe to this method to subscribe to MouseUp events.
        ///</summary>
        public virtual void MouseUp(short button, short shift, int x, int y) {
            // Wraps the four arguments so handlers receive one object.
            AxGADGETXLIB1Lib._DGXLightEvents_MouseUpEvent e = new AxGADGETXLIB1Lib._DGXLightEvents_MouseUpEvent(button, shift, x, y);
            // Passes parent as sender, so handlers see the AxGXLight and not this multicaster.
            this.parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        /// <summary>
        ///Wraps the MouseMove event, subscribe to this method to subscribe to MouseMove events.
        ///</summary>
        public virtual void MouseMove(short button, short shift, int x, int y) {
            AxGADGETXLIB1Lib._DGXLightEvents_MouseMoveEvent e = new AxGADGETXLIB1Lib._DGXLightEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        /// <summary>
        ///Wraps the MouseDown event, subscribe to this method to subscribe to MouseDown events.
        ///</summary>
        public virtual void MouseDown(short button, short shift, int x, int y) {
            AxGADGETXLIB1Lib._DGXLightEvents_MouseDownEvent e = new AxGADGETXLIB1Lib._DGXLightEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        /// <summary>
        ///Wraps the KeyUp event, subscribe to this method to subscribe to KeyUp events.
        ///</summary>
        public virtual void KeyUp(ref short keyCode, short shift) {
            // keyCode arrives by reference, so the control can receive a changed value back.
            AxGADGETXLIB1Lib._DGXLightEvents_KeyUpEvent e = new AxGADGETXLIB1Lib._DGXLightEvents_KeyUpEvent(keyCode, shift);
            // All handlers run before the write-back, so the last handler to set e.keyCode decides
            // the result.
            this.parent.RaiseOnKeyUpEvent(parent, e);
            // Copies the possibly changed key code back through the ref parameter. For example, a
            // handler that sets e.keyCode to 0 makes the control receive 0; if no handler changes
            // it, the original value goes back.
            keyCode = e.keyCode;
        }
        
        /// <summary>
        ///Wraps the KeyPress event, subscribe to this method to subscribe to KeyPress events.
        ///</summary>
        public virtual void KeyPress(ref short keyAscii) {
            // Stores the incoming character code in a mutable object that handlers can edit.
            AxGADGETXLIB1Lib._DGXLightEvents_KeyPressEvent e = new AxGADGETXLIB1Lib._DGXLightEvents_KeyPressEvent(keyAscii);
            // Handlers run in subscription order and each sees changes made by earlier ones.
            this.parent.RaiseOnKeyPressEvent(parent, e);
            // Returns the final keyAscii to the control through the ref parameter; unchanged when
            // no handler is attached.
            keyAscii = e.keyAscii;
        }
        
        /// <summary>
        ///Wraps the KeyDown event, subscribe to this method to subscribe to KeyDown events.
        ///</summary>
        public virtual void KeyDown(ref short keyCode, short shift) {
            // Same write-back pattern as KeyUp: keyCode is by reference, shift is not.
            AxGADGETXLIB1Lib._DGXLightEvents_KeyDownEvent e = new AxGADGETXLIB1Lib._DGXLightEvents_KeyDownEvent(keyCode, shift);
            // Raises KeyDownEvent with the AxGXLight as sender.
            this.parent.RaiseOnKeyDownEvent(parent, e);
            // Hands the handler-adjusted key code back to the control.
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// The control's Click carries no data, so the event is forwarded with an empty EventArgs.
        /// </summary>
        public virtual void Click() {
            // A new EventArgs is made for each click and has no fields to read.
            System.EventArgs e = new System.EventArgs();
            // Forwards to RaiseOnClickEvent, which does nothing when no Click handler is attached.
            this.parent.RaiseOnClickEvent(parent, e);
        }
    }
}
#pragma warning restore 1591
