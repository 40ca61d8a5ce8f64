// Stand-in for the vendor's GXButton ActiveX control (class id 09DA2B76-B4E7-4C6A-A3D4-39FDADF71C75); see GXControl.
namespace Stubs
{
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using GADGETXLIB1Lib;

    /// <summary>
    /// OnChange fires event DispId 1 with Value, ButtonDown and their change flags.
    /// </summary>
    [Guid("09DA2B76-B4E7-4C6A-A3D4-39FDADF71C75")]
    public class GXButton : GXControl, _DGXButton
    {
        public GXButton()
            : base(typeof(_DGXButtonEvents))
        {
        }

        protected override void OnChange(bool valueChanged, bool buttonDownChanged, bool lampOnChanged)
        {
            this.Fire(1, this.Value, valueChanged, this.ButtonDown, buttonDownChanged);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            this.PaintControl(e.Graphics, true, false);
        }
    }
}
