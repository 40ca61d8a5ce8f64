/*
 * Hosts a COM/ActiveX control inside a Windows Forms AxHost and exposes it to .NET code. AxHost
 * creates the COM object from the class id passed to the base constructor. AttachInterfaces then
 * stores the object's dispatch interface in ocx, and every property and method forwards to ocx,
 * throwing InvalidActiveXStateException while ocx is null. CreateSink connects an
 * AxGXIllumButtonEventMulticaster to the control's event connection point. When the control fires
 * an event, the multicaster packs the arguments into an event-args object and calls an internal
 * Raise method on the host, which invokes the delegates subscribed through the public events. For
 * key events, any change a handler makes to the args is copied back to the control's ref
 * arguments.
 */
namespace AxGADGETXLIB1Lib {
/// <summary>
/// The designer treats OnChange as this control's default event, so double-clicking the control in
/// the designer wires an OnChange handler. The ClsidAttribute below must name the same class id as
/// the string passed to the base constructor, because AxHost uses it to create the COM instance.
/// </summary>
[System.ComponentModel.DefaultEventAttribute("OnChange")]
[System.Windows.Forms.AxHost.ClsidAttribute("{b11b854e-4196-4212-a624-3b75a91eef30}")]
[System.ComponentModel.DesignTimeVisibleAttribute(true)]
public class AxGXIllumButton : System.Windows.Forms.AxHost {
    
    /// <summary>
    /// Typed reference to the running COM control. It stays null until AttachInterfaces succeeds,
    /// and every forwarding member checks it first.
    /// </summary>
    private GADGETXLIB1Lib._DGXIllumButton ocx;
    /// <summary>
    /// Sink object registered with the control's connection point in CreateSink. Its methods are
    /// what the control calls when it raises events.
    /// </summary>
    private AxGXIllumButtonEventMulticaster eventMulticaster;
    /// <summary>
    /// Handle for the event connection, which DetachSink uses to disconnect. It is still null if
    /// CreateSink failed before the cookie was built.
    /// </summary>
    private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
    /// <summary>
    /// One multicast delegate per event. Each is null while nothing is subscribed. The add and
    /// remove accessors rebuild it, and the matching Raise method invokes it.
    /// </summary>
    private _DGXIllumButtonEvents_OnChangeEventHandler onChangeHandler;
    private _DGXIllumButtonEvents_MouseUpEventHandler mouseUpHandler;
    private _DGXIllumButtonEvents_MouseMoveEventHandler mouseMoveHandler;
    private _DGXIllumButtonEvents_MouseDownEventHandler mouseDownHandler;
    private _DGXIllumButtonEvents_KeyUpEventHandler keyUpHandler;
    private _DGXIllumButtonEvents_KeyPressEventHandler keyPressHandler;
    private _DGXIllumButtonEvents_KeyDownEventHandler keyDownHandler;
    /// <summary>
    /// Click carries no data from the control, so the plain EventHandler type is used and its
    /// handlers receive an empty EventArgs.
    /// </summary>
    private System.EventHandler clickHandler;
    /// <summary>
    /// Passing the class id to AxHost is what lets it create the underlying COM object when the
    /// control's handle and state are set up.
    /// </summary>
    public AxGXIllumButton() : 
            base("b11b854e-4196-4212-a624-3b75a91eef30") {
        // Registers AboutBox with AxHost so the designer's About command reaches the control's own
        // about dialog. That call still throws if ocx has not been attached yet.
        this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
    }
    /// <summary>
    /// The DispId matches the dispatch id in the control's type library. Hidden serialization keeps
    /// the Windows Forms designer from writing this property into the form's initialization code.
    /// The same two attributes recur on every property below.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1)]
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    public virtual int GadgetID {
        get {
            if ((this.ocx == null)) {
                // The exception names the member and the access kind (get, set or method call), so
                // the message identifies which access happened while no COM object was attached.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GadgetID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            // Nothing is cached here. Each read goes to the COM object, so the result always
            // reflects the control's current state.
            return this.ocx.GadgetID;
        }
        set {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GadgetID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // The value is written straight through without range checks, so any validation is
            // left to the control.
            this.ocx.GadgetID = value;
        }
    }
    /// <summary>
    /// Same pass-through pattern as GadgetID. A bool on this side maps to the COM boolean type
    /// through the interop interface.
    /// </summary>
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.DispIdAttribute(2)]
    public virtual bool ButtonDown {
        get {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonDown", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.ButtonDown;
        }
        set {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonDown", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.ButtonDown = value;
        }
    }
    /// <summary>
    /// Another pass-through bool. Reading it twice can give different answers if the control
    /// changed it in between, because nothing is stored locally.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(3)]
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
    /// Maps to ocx.Font and is renamed here because the inherited Control.Font already exists.
    /// Setting CtlFont changes only the COM control's font, not the host's Control.Font.
    /// </summary>
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.StdFont")]
    [System.Runtime.InteropServices.DispIdAttribute(4)]
    public virtual System.Drawing.Font CtlFont {
        get {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            // GetFontFromIFont converts the COM font object the control returns into a
            // System.Drawing.Font usable by .NET code.
            return System.Windows.Forms.AxHost.GetFontFromIFont(this.ocx.Font);
        }
        set {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // GetIFontFromFont produces a COM font object, and the cast to stdole.StdFont is
            // required because the interop property is typed as StdFont. If the returned object is
            // not a StdFont, the cast throws InvalidCastException.
            this.ocx.Font = ((stdole.StdFont)(System.Windows.Forms.AxHost.GetIFontFromFont(value)));
        }
    }
    /// <summary>
    /// Text1 through Text3 are independent string properties forwarded unchanged. Null and empty
    /// strings are passed to the control as given.
    /// </summary>
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.DispIdAttribute(5)]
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
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.DispIdAttribute(6)]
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
    [System.Runtime.InteropServices.DispIdAttribute(7)]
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
    /// <summary>
    /// The COM side stores this color as an OLE_COLOR (an unsigned 32-bit value, hence the alias),
    /// so both accessors translate between it and System.Drawing.Color.
    /// </summary>
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
    [System.Runtime.InteropServices.DispIdAttribute(8)]
    public virtual System.Drawing.Color TextColor {
        get {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            // The OLE value is converted to a Color. For example, the value 0x000000FF comes back
            // as red, because OLE colors hold red in the low byte.
            return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.TextColor);
        }
        set {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            // This converts in the other direction. Color.Red (R=255, G=0, B=0) becomes 0x000000FF
            // before it is stored on the control.
            this.ocx.TextColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
        }
    }
    /// <summary>
    /// A plain int forwarded as is, with no bounds enforced on this side.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(9)]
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
    /// Style is an untyped int here, so invalid numbers are only rejected, if at all, by the
    /// control itself.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(10)]
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    public virtual int Style {
        get {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Style", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.Style;
        }
        set {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Style", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.Style = value;
        }
    }
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.DispIdAttribute(11)]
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
    /// The enum value is passed through unchanged. Its allowed members come from the enumBlinkSpeed
    /// type in the interop assembly, and a cast from an arbitrary int still compiles and is sent as
    /// is.
    /// </summary>
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.DispIdAttribute(12)]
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
    /// Value is a bool on the control. Its changes are among those the OnChange event reports
    /// through its value and valueChanged flags.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(13)]
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    public virtual bool Value {
        get {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Value", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.Value;
        }
        set {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Value", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.Value = value;
        }
    }
    /// <summary>
    /// The enum is forwarded unchanged, like BlinkSpeed and LampMode.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(14)]
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    public virtual GADGETXLIB1Lib.enumButtonAction ButtonAction {
        get {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.ButtonAction;
        }
        set {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ButtonAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.ButtonAction = value;
        }
    }
    [System.Runtime.InteropServices.DispIdAttribute(15)]
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    public virtual GADGETXLIB1Lib.enumLampMode LampMode {
        get {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LampMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
            }
            return this.ocx.LampMode;
        }
        set {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LampMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
            }
            this.ocx.LampMode = value;
        }
    }
    /// <summary>
    /// Another bool pass-through. Reads and writes go straight to the control.
    /// </summary>
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.DispIdAttribute(16)]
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
    /// ControlType, ControlWidth and ControlHeight are ints held by the COM control. They are
    /// separate from the host's inherited Width and Height.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(17)]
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
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.DispIdAttribute(18)]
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
    [System.Runtime.InteropServices.DispIdAttribute(19)]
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
    /// <summary>
    /// Maps to ocx.Enabled rather than the inherited Control.Enabled. Setting CtlEnabled to false
    /// changes only the COM control's property, and the host control's own Enabled state stays as
    /// it was.
    /// </summary>
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    [System.Runtime.InteropServices.DispIdAttribute(20)]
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
    /// DisabledWarning and DisabledText are forwarded as is. Any effect they have while CtlEnabled
    /// is false happens inside the control.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(21)]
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
    [System.Runtime.InteropServices.DispIdAttribute(22)]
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
    /// Synchronized add and remove lock on this instance, so two threads subscribing at once cannot
    /// both read the old delegate and lose one handler. Delegate.Combine with a null field yields
    /// just the new handler. Delegate.Remove of the last handler yields null, which the Raise
    /// method checks before invoking.
    /// </summary>
    public event _DGXIllumButtonEvents_OnChangeEventHandler OnChange {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        add {
            this.onChangeHandler = ((_DGXIllumButtonEvents_OnChangeEventHandler)(System.Delegate.Combine(this.onChangeHandler, value)));
        }
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        remove {
            this.onChangeHandler = ((_DGXIllumButtonEvents_OnChangeEventHandler)(System.Delegate.Remove(this.onChangeHandler, value)));
        }
    }
    /// <summary>
    /// The Event suffix keeps this from hiding the inherited Control.MouseUp, which is driven by
    /// window messages rather than by the COM event. The other suffixed events below follow the
    /// same pattern.
    /// </summary>
    public event _DGXIllumButtonEvents_MouseUpEventHandler MouseUpEvent {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        add {
            this.mouseUpHandler = ((_DGXIllumButtonEvents_MouseUpEventHandler)(System.Delegate.Combine(this.mouseUpHandler, value)));
        }
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        remove {
            this.mouseUpHandler = ((_DGXIllumButtonEvents_MouseUpEventHandler)(System.Delegate.Remove(this.mouseUpHandler, value)));
        }
    }
    public event _DGXIllumButtonEvents_MouseMoveEventHandler MouseMoveEvent {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        add {
            this.mouseMoveHandler = ((_DGXIllumButtonEvents_MouseMoveEventHandler)(System.Delegate.Combine(this.mouseMoveHandler, value)));
        }
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        remove {
            this.mouseMoveHandler = ((_DGXIllumButtonEvents_MouseMoveEventHandler)(System.Delegate.Remove(this.mouseMoveHandler, value)));
        }
    }
    public event _DGXIllumButtonEvents_MouseDownEventHandler MouseDownEvent {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        add {
            this.mouseDownHandler = ((_DGXIllumButtonEvents_MouseDownEventHandler)(System.Delegate.Combine(this.mouseDownHandler, value)));
        }
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        remove {
            this.mouseDownHandler = ((_DGXIllumButtonEvents_MouseDownEventHandler)(System.Delegate.Remove(this.mouseDownHandler, value)));
        }
    }
    public event _DGXIllumButtonEvents_KeyUpEventHandler KeyUpEvent {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        add {
            this.keyUpHandler = ((_DGXIllumButtonEvents_KeyUpEventHandler)(System.Delegate.Combine(this.keyUpHandler, value)));
        }
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        remove {
            this.keyUpHandler = ((_DGXIllumButtonEvents_KeyUpEventHandler)(System.Delegate.Remove(this.keyUpHandler, value)));
        }
    }
    public event _DGXIllumButtonEvents_KeyPressEventHandler KeyPressEvent {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        add {
            this.keyPressHandler = ((_DGXIllumButtonEvents_KeyPressEventHandler)(System.Delegate.Combine(this.keyPressHandler, value)));
        }
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        remove {
            this.keyPressHandler = ((_DGXIllumButtonEvents_KeyPressEventHandler)(System.Delegate.Remove(this.keyPressHandler, value)));
        }
    }
    public event _DGXIllumButtonEvents_KeyDownEventHandler KeyDownEvent {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        add {
            this.keyDownHandler = ((_DGXIllumButtonEvents_KeyDownEventHandler)(System.Delegate.Combine(this.keyDownHandler, value)));
        }
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        remove {
            this.keyDownHandler = ((_DGXIllumButtonEvents_KeyDownEventHandler)(System.Delegate.Remove(this.keyDownHandler, value)));
        }
    }
    /// <summary>
    /// ClickEvent is raised from the COM Click callback, independently of the inherited
    /// Control.Click.
    /// </summary>
    public event System.EventHandler ClickEvent {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        add {
            this.clickHandler = ((System.EventHandler)(System.Delegate.Combine(this.clickHandler, value)));
        }
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        remove {
            this.clickHandler = ((System.EventHandler)(System.Delegate.Remove(this.clickHandler, value)));
        }
    }
    /// <summary>
    /// Shows the control's about dialog. It is also the target of the delegate registered in the
    /// constructor, so a designer About command before attachment raises
    /// InvalidActiveXStateException.
    /// </summary>
    public virtual void AboutBox() {
        if ((this.ocx == null)) {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
        }
        this.ocx.AboutBox();
    }
    /// <summary>
    /// Forwards to the control's own sizing method. The host's bounds are not changed by this code.
    /// </summary>
    public virtual void SetToDefaultSize() {
        if ((this.ocx == null)) {
            throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetToDefaultSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
        }
        this.ocx.SetToDefaultSize();
    }
    /// <summary>
    /// AxHost calls this when the control comes up. It must run after AttachInterfaces, because the
    /// connection point is looked up on ocx. Any failure is swallowed, which leaves cookie null and
    /// means none of the public events will ever fire.
    /// </summary>
    protected override void CreateSink() {
        // Create the Event Binding for the ocx, if the control wants to 
        //  sink events...
        try {
            this.eventMulticaster = new AxGXIllumButtonEventMulticaster(this);
            // The cookie finds the connection point for the _DGXIllumButtonEvents interface on ocx
            // and advises the multicaster on it. From then on, the control's event calls arrive as
            // method calls on the multicaster.
            this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, eventMulticaster, typeof(GADGETXLIB1Lib._DGXIllumButtonEvents));
        }
        catch (System.Exception) {
        }
    }
    /// <summary>
    /// AxHost calls this when the control is released. Exceptions from Disconnect are swallowed,
    /// including the one thrown when cookie is null because CreateSink failed.
    /// </summary>
    protected override void DetachSink() {
        // Detach the Event Binding for the ocx...
        try {
            this.cookie.Disconnect();
        }
        catch (System.Exception) {
        }
    }
    /// <summary>
    /// GetOcx returns the underlying COM object, and the cast asks it for the _DGXIllumButton
    /// interface. If that fails, the exception is swallowed and ocx stays null, so every later
    /// property or method throws InvalidActiveXStateException.
    /// </summary>
    protected override void AttachInterfaces() {
        // Attach to the various interfaces supplied by the ocx...
        try {
            this.ocx = ((GADGETXLIB1Lib._DGXIllumButton)(this.GetOcx()));
        }
        catch (System.Exception) {
        }
    }
    /// <summary>
    /// The multicaster calls these Raise methods on the thread the control fires its events on. The
    /// null check skips the call when nothing is subscribed, so an event with no handlers is simply
    /// dropped.
    /// </summary>
    internal void RaiseOnOnChange(object sender, _DGXIllumButtonEvents_OnChangeEvent e) {
        if ((this.onChangeHandler != null)) {
            this.onChangeHandler(sender, e);
        }
    }
    internal void RaiseOnMouseUpEvent(object sender, _DGXIllumButtonEvents_MouseUpEvent e) {
        if ((this.mouseUpHandler != null)) {
            this.mouseUpHandler(sender, e);
        }
    }
    internal void RaiseOnMouseMoveEvent(object sender, _DGXIllumButtonEvents_MouseMoveEvent e) {
        if ((this.mouseMoveHandler != null)) {
            this.mouseMoveHandler(sender, e);
        }
    }
    internal void RaiseOnMouseDownEvent(object sender, _DGXIllumButtonEvents_MouseDownEvent e) {
        if ((this.mouseDownHandler != null)) {
            this.mouseDownHandler(sender, e);
        }
    }
    internal void RaiseOnKeyUpEvent(object sender, _DGXIllumButtonEvents_KeyUpEvent e) {
        if ((this.keyUpHandler != null)) {
            this.keyUpHandler(sender, e);
        }
    }
    internal void RaiseOnKeyPressEvent(object sender, _DGXIllumButtonEvents_KeyPressEvent e) {
        if ((this.keyPressHandler != null)) {
            this.keyPressHandler(sender, e);
        }
    }
    internal void RaiseOnKeyDownEvent(object sender, _DGXIllumButtonEvents_KeyDownEvent e) {
        if ((this.keyDownHandler != null)) {
            this.keyDownHandler(sender, e);
        }
    }
    /// <summary>
    /// Handlers receive the host control as sender, not the multicaster, because the multicaster
    /// passes its parent.
    /// </summary>
    internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
        if ((this.clickHandler != null)) {
            this.clickHandler(sender, e);
        }
    }
}
/// <summary>
/// Holds three current states, each paired with a flag saying whether it changed in this
/// notification. For example, a call with (true, true, false, false, true, false) means value
/// became true, while buttonDown is false and lampOn is true but neither of those changed.
/// </summary>
public class _DGXIllumButtonEvents_OnChangeEvent {
    public bool value;
    public bool valueChanged;
    public bool buttonDown;
    public bool buttonDownChanged;
    public bool lampOn;
    public bool lampOnChanged;
    public _DGXIllumButtonEvents_OnChangeEvent(bool value, bool valueChanged, bool buttonDown, bool buttonDownChanged, bool lampOn, bool lampOnChanged) {
        this.value = value;
        this.valueChanged = valueChanged;
        this.buttonDown = buttonDown;
        this.buttonDownChanged = buttonDownChanged;
        this.lampOn = lampOn;
        this.lampOnChanged = lampOnChanged;
    }
}
/// <summary>
/// Mouse arguments are copied from the COM call as is. The button and shift are shorts, and x and y
/// are ints in whatever units the control reports. The MouseMove and MouseDown classes below have
/// the same shape.
/// </summary>
public class _DGXIllumButtonEvents_MouseUpEvent {
    public short button;
    public short shift;
    public int x;
    public int y;
    public _DGXIllumButtonEvents_MouseUpEvent(short button, short shift, int x, int y) {
        this.button = button;
        this.shift = shift;
        this.x = x;
        this.y = y;
    }
}
public class _DGXIllumButtonEvents_MouseMoveEvent {
    public short button;
    public short shift;
    public int x;
    public int y;
    public _DGXIllumButtonEvents_MouseMoveEvent(short button, short shift, int x, int y) {
        this.button = button;
        this.shift = shift;
        this.x = x;
        this.y = y;
    }
}
public class _DGXIllumButtonEvents_MouseDownEvent {
    public short button;
    public short shift;
    public int x;
    public int y;
    public _DGXIllumButtonEvents_MouseDownEvent(short button, short shift, int x, int y) {
        this.button = button;
        this.shift = shift;
        this.x = x;
        this.y = y;
    }
}
/// <summary>
/// The fields are public and writable. The multicaster reads keyCode back after the handlers run,
/// so a handler can replace it.
/// </summary>
public class _DGXIllumButtonEvents_KeyUpEvent {
    public short keyCode;
    public short shift;
    public _DGXIllumButtonEvents_KeyUpEvent(short keyCode, short shift) {
        this.keyCode = keyCode;
        this.shift = shift;
    }
}
/// <summary>
/// keyAscii is writable for the same reason. After the handlers run, the multicaster copies it back
/// to the control.
/// </summary>
public class _DGXIllumButtonEvents_KeyPressEvent {
    public short keyAscii;
    public _DGXIllumButtonEvents_KeyPressEvent(short keyAscii) {
        this.keyAscii = keyAscii;
    }
}
/// <summary>
/// Same shape and copy-back rule as the KeyUp arguments.
/// </summary>
public class _DGXIllumButtonEvents_KeyDownEvent {
    public short keyCode;
    public short shift;
    public _DGXIllumButtonEvents_KeyDownEvent(short keyCode, short shift) {
        this.keyCode = keyCode;
        this.shift = shift;
    }
}
/// <summary>
/// Each delegate matches the internal Raise method for its event. Subscribers get the host control
/// as sender and the matching event-args object.
/// </summary>
public delegate void _DGXIllumButtonEvents_OnChangeEventHandler(object sender, _DGXIllumButtonEvents_OnChangeEvent e);
public delegate void _DGXIllumButtonEvents_MouseUpEventHandler(object sender, _DGXIllumButtonEvents_MouseUpEvent e);
public delegate void _DGXIllumButtonEvents_MouseMoveEventHandler(object sender, _DGXIllumButtonEvents_MouseMoveEvent e);
public delegate void _DGXIllumButtonEvents_MouseDownEventHandler(object sender, _DGXIllumButtonEvents_MouseDownEvent e);
public delegate void _DGXIllumButtonEvents_KeyUpEventHandler(object sender, _DGXIllumButtonEvents_KeyUpEvent e);
public delegate void _DGXIllumButtonEvents_KeyPressEventHandler(object sender, _DGXIllumButtonEvents_KeyPressEvent e);
public delegate void _DGXIllumButtonEvents_KeyDownEventHandler(object sender, _DGXIllumButtonEvents_KeyDownEvent e);
/// <summary>
/// Implements the control's COM event interface and is registered as the sink in CreateSink. Each
/// callback builds an args object and forwards it to the parent host, so it must be constructed
/// with the host that owns the connection.
/// </summary>
public class AxGXIllumButtonEventMulticaster : GADGETXLIB1Lib._DGXIllumButtonEvents {
    private AxGXIllumButton parent;
    public AxGXIllumButtonEventMulticaster(AxGXIllumButton parent) : 
            base() {
        this.parent = parent;
    }
    /// <summary>
    /// The six flags are copied into a new args object on each notification. Handlers cannot send
    /// anything back, because no field is read after the Raise call.
    /// </summary>
    public virtual void OnChange(bool value, bool valueChanged, bool buttonDown, bool buttonDownChanged, bool lampOn, bool lampOnChanged) {
        AxGADGETXLIB1Lib._DGXIllumButtonEvents_OnChangeEvent e = new AxGADGETXLIB1Lib._DGXIllumButtonEvents_OnChangeEvent(value, valueChanged, buttonDown, buttonDownChanged, lampOn, lampOnChanged);
        this.parent.RaiseOnOnChange(this.parent, e);
    }
    /// <summary>
    /// Builds a fresh args object per call, so handlers that keep the object see the values from
    /// that one event only.
    /// </summary>
    public virtual void MouseUp(short button, short shift, int x, int y) {
        AxGADGETXLIB1Lib._DGXIllumButtonEvents_MouseUpEvent e = new AxGADGETXLIB1Lib._DGXIllumButtonEvents_MouseUpEvent(button, shift, x, y);
        this.parent.RaiseOnMouseUpEvent(this.parent, e);
    }
    public virtual void MouseMove(short button, short shift, int x, int y) {
        AxGADGETXLIB1Lib._DGXIllumButtonEvents_MouseMoveEvent e = new AxGADGETXLIB1Lib._DGXIllumButtonEvents_MouseMoveEvent(button, shift, x, y);
        this.parent.RaiseOnMouseMoveEvent(this.parent, e);
    }
    public virtual void MouseDown(short button, short shift, int x, int y) {
        AxGADGETXLIB1Lib._DGXIllumButtonEvents_MouseDownEvent e = new AxGADGETXLIB1Lib._DGXIllumButtonEvents_MouseDownEvent(button, shift, x, y);
        this.parent.RaiseOnMouseDownEvent(this.parent, e);
    }
    /// <summary>
    /// keyCode is a ref parameter. After every KeyUp handler has run, the value left in e.keyCode
    /// is written back, so the control receives the last value any handler set.
    /// </summary>
    public virtual void KeyUp(ref short keyCode, short shift) {
        AxGADGETXLIB1Lib._DGXIllumButtonEvents_KeyUpEvent e = new AxGADGETXLIB1Lib._DGXIllumButtonEvents_KeyUpEvent(keyCode, shift);
        this.parent.RaiseOnKeyUpEvent(this.parent, e);
        keyCode = e.keyCode;
    }
    /// <summary>
    /// Copy-back works the same way here. For example, if a handler sets e.keyAscii to 0, the
    /// control's keyAscii argument becomes 0 instead of the key that was pressed.
    /// </summary>
    public virtual void KeyPress(ref short keyAscii) {
        AxGADGETXLIB1Lib._DGXIllumButtonEvents_KeyPressEvent e = new AxGADGETXLIB1Lib._DGXIllumButtonEvents_KeyPressEvent(keyAscii);
        this.parent.RaiseOnKeyPressEvent(this.parent, e);
        keyAscii = e.keyAscii;
    }
    /// <summary>
    /// Mirrors KeyUp: the handlers can rewrite keyCode, and the final value goes back to the
    /// control, while the shift value is passed in only.
    /// </summary>
    public virtual void KeyDown(ref short keyCode, short shift) {
        AxGADGETXLIB1Lib._DGXIllumButtonEvents_KeyDownEvent e = new AxGADGETXLIB1Lib._DGXIllumButtonEvents_KeyDownEvent(keyCode, shift);
        this.parent.RaiseOnKeyDownEvent(this.parent, e);
        keyCode = e.keyCode;
    }
    /// <summary>
    /// Creates a fresh EventArgs for each click and passes it with the host as sender to the
    /// ClickEvent subscribers.
    /// </summary>
    public virtual void Click() {
        System.EventArgs e = new System.EventArgs();
        this.parent.RaiseOnClickEvent(this.parent, e);
    }
}
}
