namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.InteropServices;

    internal sealed partial class _DGXPanelEvents_EventProvider
    {
        /// <summary>
        /// The collector runs the cleanup for a provider that was never disposed.
        /// </summary>
        ~_DGXPanelEvents_EventProvider()
        {
            this.ReleaseSinks();
        }

        /// <summary>
        /// Called by Dispose and the finalizer: unadvises every helper still registered and releases
        /// the connection point. A failure here is swallowed, so disposing never throws.
        /// </summary>
        private void ReleaseSinks()
        {
            lock (this)
            {
                try
                {
                    if (this.m_ConnectionPoint != null)
                    {
                        foreach (_DGXPanelEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                        {
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        }
                        Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    }
                }
                catch (Exception)
                {
                }
            }
        }
    }
}
