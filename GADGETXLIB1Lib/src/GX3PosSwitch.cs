namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: its Guid is the dispatch interface's, and it joins that interface with
    /// the events interface.
    /// </summary>
    [ComImport, Guid("0E34F113-6491-4FDF-8FC7-DFAD142371E0"), CoClass(typeof(GX3PosSwitchClass))]
    public interface GX3PosSwitch : _DGX3PosSwitch, _DGX3PosSwitchEvents_Event
    {
    }
}
