namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Names the provider that the runtime builds to add and remove handlers on the panel.
    /// </summary>
    [ComEventInterface(typeof(_DGXPanelEvents), typeof(_DGXPanelEvents_EventProvider)), ComVisible(false)]
    public interface _DGXPanelEvents_Event
    {
    }
}
