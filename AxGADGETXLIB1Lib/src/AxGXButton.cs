/*
 * Wraps a COM button control in an AxHost so a form can host it. AttachInterfaces stores the
 * control's interface in ocx. CreateSink connects an AxGXButtonEventMulticaster to the control's
 * event interface through a cookie, and DetachSink disconnects that cookie. When the control
 * raises OnChange, the multicaster packs the four flags into an event object and calls
 * RaiseOnOnChange, which invokes the subscribed handlers with the wrapper as sender. Each property
 * forwards to ocx and throws InvalidActiveXStateException while ocx is null.
 */
namespace AxGADGETXLIB1Lib {
[System.ComponentModel.DefaultEventAttribute("OnChange")]
[System.Windows.Forms.AxHost.ClsidAttribute("{09da2b76-b4e7-4c6a-a3d4-39fdadf71c75}")]
[System.ComponentModel.DesignTimeVisibleAttribute(true)]
public class AxGXButton : System.Windows.Forms.AxHost {
    
    private GADGETXLIB1Lib._DGXButton ocx;
    private AxGXButtonEventMulticaster eventMulticaster;
    private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
    private _DGXButtonEvents_OnChangeEventHandler onChangeHandler;
    /// <summary>
    /// Passes the class id without braces. It must match the ClsidAttribute above, or AxHost would
    /// create a different COM object.
    /// </summary>
    public AxGXButton() : 
            base("09da2b76-b4e7-4c6a-a3d4-39fdadf71c75") {
    }
    /// <summary>
    /// Hidden keeps the designer from writing this property into the form's code, because reading
    /// it before the control is attached would throw.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(13)]
    [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
    public virtual bool Value {
        get {
            // This null check covers the time before the interfaces are attached, or when
            // attaching failed. The exception names the member and says whether it was a get or a
            // set.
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
    /// <summary>
    /// The add and remove accessors are Synchronized, so they lock on this instance and concurrent
    /// subscriptions are not lost.
    /// </summary>
    public event _DGXButtonEvents_OnChangeEventHandler OnChange {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        add {
            this.onChangeHandler = ((_DGXButtonEvents_OnChangeEventHandler)(System.Delegate.Combine(this.onChangeHandler, value)));
        }
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        remove {
            this.onChangeHandler = ((_DGXButtonEvents_OnChangeEventHandler)(System.Delegate.Remove(this.onChangeHandler, value)));
        }
    }
    protected override void CreateSink() {
        try {
            // Creates the multicaster before the cookie, because the connection point needs the
            // sink object when it is built.
            this.eventMulticaster = new AxGXButtonEventMulticaster(this);
            // If connecting throws, the empty catch leaves the cookie null, and no events reach
            // this wrapper. No error is reported.
            this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, eventMulticaster, typeof(GADGETXLIB1Lib._DGXButtonEvents));
        }
        catch (System.Exception) {
        }
    }
    protected override void DetachSink() {
        try {
            // Throws NullReferenceException when CreateSink failed and the cookie is null. The
            // catch swallows it, so detaching never fails outward.
            this.cookie.Disconnect();
        }
        catch (System.Exception) {
        }
    }
    protected override void AttachInterfaces() {
        try {
            // If GetOcx or the cast fails, ocx stays null, and from then on every property throws
            // InvalidActiveXStateException.
            this.ocx = ((GADGETXLIB1Lib._DGXButton)(this.GetOcx()));
        }
        catch (System.Exception) {
        }
    }
    /// <summary>
    /// With no subscribers the call is skipped, so an OnChange from the control is then a no-op.
    /// </summary>
    internal void RaiseOnOnChange(object sender, _DGXButtonEvents_OnChangeEvent e) {
        if ((this.onChangeHandler != null)) {
            this.onChangeHandler(sender, e);
        }
    }
}
/// <summary>
/// The fields are public and writable, but nothing copies them back to the control after the
/// handlers run.
/// </summary>
public class _DGXButtonEvents_OnChangeEvent {
    public bool value;
    public bool valueChanged;
    public bool buttonDown;
    public bool buttonDownChanged;
    public _DGXButtonEvents_OnChangeEvent(bool value, bool valueChanged, bool buttonDown, bool buttonDownChanged) {
        this.value = value;
        this.valueChanged = valueChanged;
        this.buttonDown = buttonDown;
        this.buttonDownChanged = buttonDownChanged;
    }
}
public delegate void _DGXButtonEvents_OnChangeEventHandler(object sender, _DGXButtonEvents_OnChangeEvent e);
/// <summary>
/// Forwards OnChange to the wrapper; AxGXButton raises none of the control's other events, so the
/// rest of the interface has nothing to forward to.
/// </summary>
public class AxGXButtonEventMulticaster : GADGETXLIB1Lib._DGXButtonEvents {
    private AxGXButton parent;
    public AxGXButtonEventMulticaster(AxGXButton parent) : 
            base() {
        this.parent = parent;
    }
    /// <summary>
    /// Each pair of flags gives a current state and whether it changed in this event, so one call
    /// can report a value change and a button-down change together.
    /// </summary>
    public virtual void OnChange(bool value, bool valueChanged, bool buttonDown, bool buttonDownChanged) {
        AxGADGETXLIB1Lib._DGXButtonEvents_OnChangeEvent e = new AxGADGETXLIB1Lib._DGXButtonEvents_OnChangeEvent(value, valueChanged, buttonDown, buttonDownChanged);
        this.parent.RaiseOnOnChange(this.parent, e);
    }
    public virtual void Click() {
    }
    public virtual void DblClick() {
    }
    /// <summary>
    /// The key code comes back to the control unchanged, since nothing here touches the ref
    /// parameter.
    /// </summary>
    public virtual void KeyDown(ref short keyCode, short shift) {
    }
    public virtual void KeyPress(ref short keyAscii) {
    }
    public virtual void KeyUp(ref short keyCode, short shift) {
    }
    public virtual void MouseDown(short button, short shift, int x, int y) {
    }
    public virtual void MouseMove(short button, short shift, int x, int y) {
    }
    public virtual void MouseUp(short button, short shift, int x, int y) {
    }
}
}
