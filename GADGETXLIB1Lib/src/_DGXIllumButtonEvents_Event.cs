namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The events side of the coclass. It declares no events, so it holds no members.
    /// </summary>
    [ComVisible(false)]
    public interface _DGXIllumButtonEvents_Event
    {
    }
}
