/*
 * Handler for the switch's MouseMove event; x and y carry pixel positions, per their stdole
 * aliases.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGX3PosSwitchEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
}
