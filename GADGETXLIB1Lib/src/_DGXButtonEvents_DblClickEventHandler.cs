/*
 * Handler type for the button's parameterless double-click event, hidden from COM.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGXButtonEvents_DblClickEventHandler();
}
