/*
 * Handler for the button's change event, taking two state flags and two changed flags.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGXButtonEvents_OnChangeEventHandler(bool Value, bool ValueChanged, bool ButtonDown, bool ButtonDownChanged);
}
