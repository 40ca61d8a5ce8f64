namespace GADGETXLIB1Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Handler for the button's DblClick event, which carries no arguments.
    /// </summary>
    [TypeLibType((short) 16), ComVisible(false)]
    public delegate void _DGXButtonEvents_DblClickEventHandler();
}
