namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: its Guid is the dispatch interface's, and it joins that interface with
    /// the events interface.
    /// </summary>
    [ComImport, Guid("16A241E3-C5A2-42FD-A558-EC25A949C8F9"), CoClass(typeof(GXPanelClass))]
    public interface GXPanel : _DGXPanel, _DGXPanelEvents_Event
    {
    }
}
