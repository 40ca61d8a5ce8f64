/*
 * Handler for the switch's KeyPress event; KeyAscii is passed by reference.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGX3PosSwitchEvents_KeyPressEventHandler(ref short KeyAscii);
}
