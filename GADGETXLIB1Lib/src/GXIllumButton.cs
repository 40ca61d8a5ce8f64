namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: its Guid is the dispatch interface's, and it joins that interface with
    /// the events interface.
    /// </summary>
    [ComImport, Guid("375D5EA5-A9A6-493D-BF83-24E3914B824B"), CoClass(typeof(GXIllumButtonClass))]
    public interface GXIllumButton : _DGXIllumButton, _DGXIllumButtonEvents_Event
    {
    }
}
