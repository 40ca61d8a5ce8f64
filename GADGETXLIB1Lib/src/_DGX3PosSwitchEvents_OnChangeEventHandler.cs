/*
 * Handler for OnChange, taking HandOn and AutoOn, each paired with its changed flag.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DGX3PosSwitchEvents_OnChangeEventHandler(bool HandOn, bool HandOnChanged, bool AutoOn, bool AutoOnChanged);
}
