/*
 * Handler signature for the 3-position switch's Click event, kept out of COM.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGX3PosSwitchEvents_ClickEventHandler();
}
