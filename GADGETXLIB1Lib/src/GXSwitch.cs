namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: its Guid is the dispatch interface's, and it joins that interface with
    /// the events interface.
    /// </summary>
    [ComImport, Guid("0917CDE2-8712-4D12-B1ED-6341D71475F6"), CoClass(typeof(GXSwitchClass))]
    public interface GXSwitch : _DGXSwitch, _DGXSwitchEvents_Event
    {
    }
}
