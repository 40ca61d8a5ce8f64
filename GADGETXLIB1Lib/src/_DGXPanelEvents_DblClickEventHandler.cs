/*
 * Handler type for the panel's parameterless double-click event, hidden from COM.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGXPanelEvents_DblClickEventHandler();
}
