/*
 * Handler type for the light control's Click event, hidden from COM.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGXLightEvents_ClickEventHandler();
}
