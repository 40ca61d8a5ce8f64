/*
 * Handler for the switch's KeyDown event; KeyCode is passed by reference.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGX3PosSwitchEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
}
