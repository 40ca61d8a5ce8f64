namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: its Guid is the dispatch interface's, and it joins that interface with
    /// the events interface.
    /// </summary>
    [ComImport, Guid("AFB663C0-3B86-48CF-839A-D8536F01D133"), CoClass(typeof(GXButtonClass))]
    public interface GXButton : _DGXButton, _DGXButtonEvents_Event
    {
    }
}
