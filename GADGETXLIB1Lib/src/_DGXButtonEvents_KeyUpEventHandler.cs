/*
 * Handler for button key-up; KeyCode is passed by reference.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGXButtonEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
}
