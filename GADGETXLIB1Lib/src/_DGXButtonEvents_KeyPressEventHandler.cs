/*
 * Handler for button key presses; KeyAscii is passed by reference.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGXButtonEvents_KeyPressEventHandler(ref short KeyAscii);
}
