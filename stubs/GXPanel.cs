// Stand-in for the vendor's GXPanel ActiveX control (class id CC55BD7C-D1FC-4DFE-A168-152953C0DAFC); see GXControl.
namespace Stubs
{
    using System.Runtime.InteropServices;
    using GADGETXLIB1Lib;

    [Guid("CC55BD7C-D1FC-4DFE-A168-152953C0DAFC")]
    public class GXPanel : GXControl, _DGXPanel
    {
        public GXPanel()
            : base(typeof(_DGXPanelEvents))
        {
        }
    }
}
