// Stand-in for the vendor's ActiveX controls, which cannot be had on this machine: the state,
// rules, events and plain painting that the buttons and lights share. GXButton, GXIllumButton,
// GXLight and GXPanel carry the class ids and pick what they show and which OnChange they raise.
namespace Stubs
{
    using System;
    using System.Drawing;
    using System.Linq;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using GADGETXLIB1Lib;

    public abstract class GXControl : Control, UCOMIConnectionPointContainer
    {
        private static readonly Color[] LampColors = { Color.Red, Color.Lime, Color.Yellow, Color.Blue, Color.White, Color.Gray };
        private readonly ConnectionPoint connectionPoint;
        private readonly Timer blinkTimer = new Timer();
        private readonly string[] texts = { "", "", "", "", "" };
        private bool value;
        private bool buttonDown;
        private bool lampOn;
        private bool blink;
        private bool blinkPhase = true;
        private bool pressed;
        private bool unlatch;
        private bool enabled = true;
        private bool disabledWarning;
        private string disabledText = "";
        private stdole.StdFont font = new ManagedStdFont(Control.DefaultFont);
        private uint textColor;
        private int textLines = 1;
        private enumBlinkSpeed blinkSpeed = enumBlinkSpeed.blinkspeedMedium;
        private enumLampColor onColor = enumLampColor.lampcolorRed;
        private enumLampColor offColor = enumLampColor.lampcolorGray;

        protected GXControl(Type eventInterface)
        {
            this.connectionPoint = new ConnectionPoint(this, eventInterface);
            this.blinkTimer.Tick += (sender, e) =>
            {
                this.blinkPhase = !this.blinkPhase;
                this.Invalidate();
            };
            this.SetStyle(ControlStyles.ResizeRedraw, true);
        }

        public int GadgetID { get; set; }

        public int Style { get; set; }

        public bool Stretch { get; set; }

        public int ControlType { get; set; }

        public int ControlWidth { get; set; } = 120;

        public int ControlHeight { get; set; } = 140;

        public enumButtonAction ButtonAction { get; set; }

        public enumLampMode LampMode { get; set; } = enumLampMode.lampmodeIndependent;

        public bool Value
        {
            get { return this.value; }
            set { this.SetState(value, this.buttonDown, this.lampOn); }
        }

        /// <summary>
        /// Setting it True presses the button and setting it False releases it, as the mouse does.
        /// </summary>
        public bool ButtonDown
        {
            get
            {
                return this.buttonDown;
            }
            set
            {
                if (value)
                {
                    this.Press();
                }
                else
                {
                    this.Release();
                }
            }
        }

        public bool LampOn
        {
            get { return this.lampOn; }
            set { this.SetState(this.value, this.buttonDown, value); }
        }

        public bool Blink
        {
            get { return this.blink; }
            set { this.blink = value; this.UpdateBlink(); }
        }

        public enumBlinkSpeed BlinkSpeed
        {
            get { return this.blinkSpeed; }
            set { this.blinkSpeed = value; this.UpdateBlink(); }
        }

        public enumLampColor OnColor
        {
            get { return this.onColor; }
            set { this.onColor = value; this.Invalidate(); }
        }

        public enumLampColor OffColor
        {
            get { return this.offColor; }
            set { this.offColor = value; this.Invalidate(); }
        }

        public string Text1
        {
            get { return this.texts[0]; }
            set { this.texts[0] = value; this.Invalidate(); }
        }

        public string Text2
        {
            get { return this.texts[1]; }
            set { this.texts[1] = value; this.Invalidate(); }
        }

        public string Text3
        {
            get { return this.texts[2]; }
            set { this.texts[2] = value; this.Invalidate(); }
        }

        public string Text4
        {
            get { return this.texts[3]; }
            set { this.texts[3] = value; this.Invalidate(); }
        }

        public string Text5
        {
            get { return this.texts[4]; }
            set { this.texts[4] = value; this.Invalidate(); }
        }

        public int TextLines
        {
            get { return this.textLines; }
            set { this.textLines = value; this.Invalidate(); }
        }

        public uint TextColor
        {
            get { return this.textColor; }
            set { this.textColor = value; this.Invalidate(); }
        }

        /// <summary>
        /// The control's own font, apart from the WinForms Font of the control it is painted on.
        /// </summary>
        public new stdole.StdFont Font
        {
            get { return this.font; }
            set { this.font = value; this.Invalidate(); }
        }

        /// <summary>
        /// The control's own Enabled (CtlEnabled): while False it ignores presses and releases.
        /// </summary>
        public new bool Enabled
        {
            get { return this.enabled; }
            set { this.enabled = value; this.Invalidate(); }
        }

        public bool DisabledWarning
        {
            get { return this.disabledWarning; }
            set { this.disabledWarning = value; this.Invalidate(); }
        }

        public string DisabledText
        {
            get { return this.disabledText; }
            set { this.disabledText = value; this.Invalidate(); }
        }

        public void SetToDefaultSize()
        {
            this.Parent.Size = new Size(this.ControlWidth, this.ControlHeight);
        }

        public void AboutBox()
        {
            MessageBox.Show(this, this.GetType().Name + " stand-in control", "About");
        }

        /// <summary>
        /// A COM connection point container returns an enumerator of its connection points here,
        /// but this stub throws NotSupportedException; only FindConnectionPoint can be used to
        /// reach its one connection point.
        /// </summary>
        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum)
        {
            throw new NotSupportedException();
        }

        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP)
        {
            if (riid != this.connectionPoint.Iid)
            {
                // CONNECT_E_NOCONNECTION
                throw new COMException("No connection point for " + riid, unchecked((int)0x80040200));
            }
            ppCP = this.connectionPoint;
        }

        /// <summary>
        /// Raises an event on every advised sink; the control's events interface decides which
        /// events exist.
        /// </summary>
        protected void Fire(int dispId, params object[] args)
        {
            this.connectionPoint.Fire(dispId, args);
        }

        /// <summary>
        /// Raises OnChange with the current states and which of them changed.
        /// </summary>
        protected virtual void OnChange(bool valueChanged, bool buttonDownChanged, bool lampOnChanged)
        {
        }

        private void Press()
        {
            if (!this.enabled || this.pressed)
            {
                return;
            }
            this.pressed = true;
            // A latching button that is down when pressed unlatches on this press's release.
            this.unlatch = this.buttonDown;
            bool newValue = this.value;
            switch (this.ButtonAction)
            {
                case enumButtonAction.buttonactionMomentary:
                case enumButtonAction.buttonactionSet:
                    newValue = true;
                    break;
                case enumButtonAction.buttonactionToggle:
                    newValue = !this.value;
                    break;
                case enumButtonAction.buttonactionReset:
                case enumButtonAction.buttonactionReverseMomentary:
                    newValue = false;
                    break;
                case enumButtonAction.buttonactionLatching:
                case enumButtonAction.buttonactionReverseLatching:
                    if (!this.unlatch)
                    {
                        newValue = this.ButtonAction == enumButtonAction.buttonactionLatching;
                    }
                    break;
            }
            this.SetState(newValue, true, this.lampOn);
        }

        private void Release()
        {
            if (!this.enabled || !this.pressed)
            {
                return;
            }
            this.pressed = false;
            bool newValue = this.value;
            bool newDown = false;
            switch (this.ButtonAction)
            {
                case enumButtonAction.buttonactionMomentary:
                    newValue = false;
                    break;
                case enumButtonAction.buttonactionReverseMomentary:
                    newValue = true;
                    break;
                case enumButtonAction.buttonactionLatching:
                case enumButtonAction.buttonactionReverseLatching:
                    newDown = !this.unlatch;
                    if (this.unlatch)
                    {
                        newValue = this.ButtonAction == enumButtonAction.buttonactionReverseLatching;
                    }
                    break;
            }
            this.SetState(newValue, newDown, this.lampOn);
        }

        private void SetState(bool newValue, bool newDown, bool newLamp)
        {
            bool valueChanged = newValue != this.value;
            bool buttonDownChanged = newDown != this.buttonDown;
            if (valueChanged && this.LampMode == enumLampMode.lampmodeControlled)
            {
                newLamp = newValue;
            }
            bool lampOnChanged = newLamp != this.lampOn;
            if (!valueChanged && !buttonDownChanged && !lampOnChanged)
            {
                return;
            }
            this.value = newValue;
            this.buttonDown = newDown;
            this.lampOn = newLamp;
            this.UpdateBlink();
            this.OnChange(valueChanged, buttonDownChanged, lampOnChanged);
        }

        private void UpdateBlink()
        {
            this.blinkTimer.Interval = 1000 >> (int)this.blinkSpeed;
            this.blinkTimer.Enabled = this.blink && this.lampOn;
            this.blinkPhase = true;
            this.Invalidate();
        }

        /// <summary>
        /// Paints a button face that looks pressed while ButtonDown, a lamp in its colour while lit
        /// and the text lines, or DisabledText when disabled with DisabledWarning set.
        /// </summary>
        protected void PaintControl(Graphics graphics, bool face, bool lamp)
        {
            Rectangle bounds = this.ClientRectangle;
            if (face)
            {
                ControlPaint.DrawButton(graphics, bounds, this.buttonDown ? ButtonState.Pushed : ButtonState.Normal);
                bounds.Inflate(-8, -8);
            }
            if (lamp)
            {
                bool lit = this.lampOn && this.blinkPhase;
                using (Brush brush = new SolidBrush(LampColors[(int)(lit ? this.onColor : this.offColor)]))
                {
                    graphics.FillRectangle(brush, bounds);
                }
            }
            string text = !this.enabled && this.disabledWarning ? this.disabledText : string.Join("\n", this.texts.Take(this.textLines));
            using (Font drawFont = ManagedStdFont.ToFont(this.font))
            using (Brush brush = new SolidBrush(ColorTranslator.FromOle((int)this.textColor)))
            using (StringFormat format = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center })
            {
                graphics.DrawString(text, drawFont, brush, bounds, format);
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            this.Fire(-605, MouseButton(e), Shift(), e.X, e.Y);
            if (e.Button == MouseButtons.Left)
            {
                this.Press();
            }
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            this.Fire(-607, MouseButton(e), Shift(), e.X, e.Y);
            if (e.Button == MouseButtons.Left)
            {
                this.Release();
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            this.Fire(-606, MouseButton(e), Shift(), e.X, e.Y);
        }

        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            this.Fire(-600);
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            base.OnDoubleClick(e);
            this.Fire(-601);
        }

        /// <summary>
        /// A handler that sets the key code to 0 swallows the key.
        /// </summary>
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            object[] args = { (short)e.KeyValue, Shift() };
            this.Fire(-602, args);
            e.SuppressKeyPress = (short)args[0] == 0;
        }

        protected override void OnKeyUp(KeyEventArgs e)
        {
            base.OnKeyUp(e);
            object[] args = { (short)e.KeyValue, Shift() };
            this.Fire(-604, args);
            e.Handled = (short)args[0] == 0;
        }

        /// <summary>
        /// The control takes the character a handler leaves; 0 swallows it.
        /// </summary>
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            object[] args = { (short)e.KeyChar };
            this.Fire(-603, args);
            e.KeyChar = (char)(short)args[0];
            e.Handled = e.KeyChar == '\0';
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                this.blinkTimer.Dispose();
            }
            base.Dispose(disposing);
        }

        private static short MouseButton(MouseEventArgs e)
        {
            return (short)((e.Button.HasFlag(MouseButtons.Left) ? 1 : 0) | (e.Button.HasFlag(MouseButtons.Right) ? 2 : 0) | (e.Button.HasFlag(MouseButtons.Middle) ? 4 : 0));
        }

        private static short Shift()
        {
            Keys keys = Control.ModifierKeys;
            return (short)((keys.HasFlag(Keys.Shift) ? 1 : 0) | (keys.HasFlag(Keys.Control) ? 2 : 0) | (keys.HasFlag(Keys.Alt) ? 4 : 0));
        }
    }
}
