// Stand-in for the vendor's GXIllumButton ActiveX control (class id B11B854E-4196-4212-A624-3B75A91EEF30); see GXControl.
namespace Stubs
{
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using GADGETXLIB1Lib;

    /// <summary>
    /// OnChange fires DispId 1 with Value, ButtonDown, LampOn and their change flags.
    /// </summary>
    [Guid("B11B854E-4196-4212-A624-3B75A91EEF30")]
    public class GXIllumButton : GXControl, _DGXIllumButton
    {
        public GXIllumButton()
            : base(typeof(_DGXIllumButtonEvents))
        {
        }

        protected override void OnChange(bool valueChanged, bool buttonDownChanged, bool lampOnChanged)
        {
            this.Fire(1, this.Value, valueChanged, this.ButtonDown, buttonDownChanged, this.LampOn, lampOnChanged);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            this.PaintControl(e.Graphics, true, true);
        }
    }
}
