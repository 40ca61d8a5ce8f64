/*
 * Handler for the illuminated button's change event; beyond the button's four flags, it adds a
 * LampOn flag and a LampOnChanged flag.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGXIllumButtonEvents_OnChangeEventHandler(bool Value, bool ValueChanged, bool ButtonDown, bool ButtonDownChanged, bool LampOn, bool LampOnChanged);
}
