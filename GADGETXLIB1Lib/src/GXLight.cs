namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: its Guid is the dispatch interface's, and it joins that interface with
    /// the events interface.
    /// </summary>
    [ComImport, Guid("218650A5-55DA-4AEA-95C1-F5BDC23DF5A5"), CoClass(typeof(GXLightClass))]
    public interface GXLight : _DGXLight, _DGXLightEvents_Event
    {
    }
}
