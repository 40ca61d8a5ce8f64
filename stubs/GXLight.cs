// Stand-in for the vendor's GXLight ActiveX control (class id A02271FA-E2DF-4EF7-A37A-3F0F7201E721); see GXControl.
namespace Stubs
{
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using GADGETXLIB1Lib;

    [Guid("A02271FA-E2DF-4EF7-A37A-3F0F7201E721")]
    public class GXLight : GXControl, _DGXLight
    {
        public GXLight()
            : base(typeof(_DGXLightEvents))
        {
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            this.PaintControl(e.Graphics, false, true);
        }
    }
}
