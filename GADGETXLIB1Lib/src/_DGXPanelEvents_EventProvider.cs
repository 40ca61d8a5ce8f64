/*
 * Bridges the panel control's COM connection point to .NET event handlers. Each add_ method finds
 * the connection point on first use, through the container given to the constructor. It then wraps
 * the handler in a new sink helper, advises that helper and records it in a shared list. Each
 * remove_ method finds the first helper holding an equal delegate in that event's slot, unadvises
 * it and drops it. All event kinds share one list and one connection point, which is released once
 * the last helper of any kind goes, and every add and remove locks on the provider.
 */
namespace GADGETXLIB1Lib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Collections;
    using System.Runtime.InteropServices;

    internal sealed partial class _DGXPanelEvents_EventProvider : GADGETXLIB1Lib._DGXPanelEvents_Event, IDisposable
    {
        /// <summary>
        /// Set by the constructor from the object passed in. Init asks it for the connection point,
        /// and nothing here clears it, so it stays available for each later Init.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per advised handler, for every event kind together. It is null
        /// before the first add and again after the last helper is removed, and the remove_ methods
        /// read null as an empty list.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected: each add_ method calls Init while it is null. A remove that
        /// empties the list releases the connection point and sets this back to null.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        #region IDisposable Members

        /// <summary>
        /// Runs the finalizer's cleanup directly, then suppresses finalization so the collector does
        /// not run it a second time.
        /// </summary>
        public void Dispose()
        {
            this.ReleaseSinks();
            GC.SuppressFinalize(this);
        }

        #endregion
        /// <summary>
        /// Builds the events interface GUID from its 16 bytes, asks the container for the matching
        /// connection point and starts a fresh helper list, replacing any list that was there. The
        /// add_ methods call it while holding the lock, and only when the connection point is null.
        /// </summary>
        private void Init()
        {
            Guid eventsGuid = new Guid(new byte[] {0x5f, 0xb2, 0xd1, 0xb6, 0x39, 0x84, 0xb0, 0x49, 0x94, 0x0f, 0x06, 0x58, 0x4a, 0xfa, 0x47, 0xe8});
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out this.m_ConnectionPoint);
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Subscribes a MouseUp handler by giving it its own sink helper and its own COM
        /// connection. Adding the same delegate twice makes two helpers and two connections, and
        /// each later remove_MouseUp takes away one of them.
        /// </summary>
        public void add_MouseUp(GADGETXLIB1Lib._DGXPanelEvents_MouseUpEventHandler handler)
        {
            // Locking the provider serializes every add and remove, because they all share the
            // list and the connection point.
            lock (this)
            {
                // Runs on the first subscription, or on the first one after the list was emptied,
                // so there is a connection point before Advise.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // Only this helper's MouseUp slot is set, and remove_MouseUp matches on that slot
                // alone.
                _DGXPanelEvents_SinkHelper sinkHelper = new _DGXPanelEvents_SinkHelper();
                // Advise runs before the helper joins the list, so a failing Advise leaves the
                // list unchanged. Its cookie is what the matching remove later passes to Unadvise.
                this.m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_MouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Unsubscribes the first helper whose MouseUp slot equals the handler. Delegate equality
        /// compares target and method, so a handler built again from the same method and object
        /// still matches. An unknown handler or an empty list is ignored without error.
        /// </summary>
        public void remove_MouseUp(GADGETXLIB1Lib._DGXPanelEvents_MouseUpEventHandler handler)
        {
            lock (this)
            {
                // A null list, seen before any add or after the last removal, counts as zero, so
                // the loop is skipped.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        _DGXPanelEvents_SinkHelper sinkHelper = (_DGXPanelEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        // The null check passes over helpers made for other events, whose MouseUp
                        // slot is empty.
                        if (sinkHelper.m_MouseUpDelegate != null && object.Equals(sinkHelper.m_MouseUpDelegate, handler))
                        {
                            // The helper leaves the list before Unadvise is called, so it is gone
                            // from the list even if Unadvise throws.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // count was read before RemoveAt, so a value of 1 means no helper of
                            // any kind is left. For example, with one MouseUp and one Click
                            // helper, removing MouseUp sees count 2 and keeps the connection; the
                            // later Click removal sees 1 and releases it.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stops after the first match, so one call removes one subscription
                            // even when duplicates exist.
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Follows the add_MouseUp pattern, filling only the MouseMove slot of a new helper with
        /// its own connection.
        /// </summary>
        public void add_MouseMove(GADGETXLIB1Lib._DGXPanelEvents_MouseMoveEventHandler handler)
        {
            lock (this)
            {
                // A null connection point means nothing is subscribed yet, or everything was
                // removed, so Init connects again and gives a new list.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DGXPanelEvents_SinkHelper sinkHelper = new _DGXPanelEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_MouseMoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Follows the remove_MouseUp search, matching on the MouseMove slot; helpers for other
        /// events and unknown handlers leave the list untouched.
        /// </summary>
        public void remove_MouseMove(GADGETXLIB1Lib._DGXPanelEvents_MouseMoveEventHandler handler)
        {
            lock (this)
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        _DGXPanelEvents_SinkHelper sinkHelper = (_DGXPanelEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_MouseMoveDelegate != null && object.Equals(sinkHelper.m_MouseMoveDelegate, handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // A pre-removal count of 1 means this was the last helper of any kind,
                            // so the connection is released and the next add runs Init again.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Follows the add_MouseUp pattern for MouseDown; each call adds a helper, even for a
        /// delegate already added.
        /// </summary>
        public void add_MouseDown(GADGETXLIB1Lib._DGXPanelEvents_MouseDownEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DGXPanelEvents_SinkHelper sinkHelper = new _DGXPanelEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_MouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes the first helper whose MouseDown slot equals the handler, and does nothing when
        /// none does.
        /// </summary>
        public void remove_MouseDown(GADGETXLIB1Lib._DGXPanelEvents_MouseDownEventHandler handler)
        {
            lock (this)
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        _DGXPanelEvents_SinkHelper sinkHelper = (_DGXPanelEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Equal here means the same target and method as the handler given;
                        // helpers for other events fail the null check.
                        if (sinkHelper.m_MouseDownDelegate != null && object.Equals(sinkHelper.m_MouseDownDelegate, handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Releasing the wrapper drops this provider's reference to the
                                // connection point, while the container reference is kept for the
                                // next Init.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Follows the add_MouseUp pattern, setting only the KeyUp slot of a fresh helper.
        /// </summary>
        public void add_KeyUp(GADGETXLIB1Lib._DGXPanelEvents_KeyUpEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DGXPanelEvents_SinkHelper sinkHelper = new _DGXPanelEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_KeyUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes one KeyUp subscription: the first helper whose KeyUp slot equals the handler.
        /// </summary>
        public void remove_KeyUp(GADGETXLIB1Lib._DGXPanelEvents_KeyUpEventHandler handler)
        {
            lock (this)
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        _DGXPanelEvents_SinkHelper sinkHelper = (_DGXPanelEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_KeyUpDelegate != null && object.Equals(sinkHelper.m_KeyUpDelegate, handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // When the removed helper was the only one left, the connection point
                            // and the list are both cleared, so the next add starts again through
                            // Init.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Follows the add_MouseUp pattern, setting only the KeyPress slot of a fresh helper.
        /// </summary>
        public void add_KeyPress(GADGETXLIB1Lib._DGXPanelEvents_KeyPressEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DGXPanelEvents_SinkHelper sinkHelper = new _DGXPanelEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_KeyPressDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes the first helper whose KeyPress slot equals the handler; later duplicates stay
        /// subscribed.
        /// </summary>
        public void remove_KeyPress(GADGETXLIB1Lib._DGXPanelEvents_KeyPressEventHandler handler)
        {
            lock (this)
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        _DGXPanelEvents_SinkHelper sinkHelper = (_DGXPanelEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_KeyPressDelegate != null && object.Equals(sinkHelper.m_KeyPressDelegate, handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // A pre-removal count of 1 means the list is now empty, so the
                            // connection point is released and both fields are reset to null.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Follows the add_MouseUp pattern, setting only the KeyDown slot of a fresh helper.
        /// </summary>
        public void add_KeyDown(GADGETXLIB1Lib._DGXPanelEvents_KeyDownEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DGXPanelEvents_SinkHelper sinkHelper = new _DGXPanelEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_KeyDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes the first helper whose KeyDown slot equals the handler, with the same release
        /// rule as the other remove_ methods.
        /// </summary>
        public void remove_KeyDown(GADGETXLIB1Lib._DGXPanelEvents_KeyDownEventHandler handler)
        {
            lock (this)
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        _DGXPanelEvents_SinkHelper sinkHelper = (_DGXPanelEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_KeyDownDelegate != null && object.Equals(sinkHelper.m_KeyDownDelegate, handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            // The cookie saved when this helper was advised tells the connection
                            // point which connection to end.
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Follows the add_MouseUp pattern, setting only the DblClick slot of a fresh helper.
        /// </summary>
        public void add_DblClick(GADGETXLIB1Lib._DGXPanelEvents_DblClickEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DGXPanelEvents_SinkHelper sinkHelper = new _DGXPanelEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_DblClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes the first helper whose DblClick slot equals the handler; if no helper matches,
        /// nothing changes.
        /// </summary>
        public void remove_DblClick(GADGETXLIB1Lib._DGXPanelEvents_DblClickEventHandler handler)
        {
            lock (this)
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        _DGXPanelEvents_SinkHelper sinkHelper = (_DGXPanelEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_DblClickDelegate != null && object.Equals(sinkHelper.m_DblClickDelegate, handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // The helper has already been removed, so a count of 1 here means none
                            // remain and the connection is dropped.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Follows the add_MouseUp pattern, setting only the Click slot of a fresh helper.
        /// </summary>
        public void add_Click(GADGETXLIB1Lib._DGXPanelEvents_ClickEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DGXPanelEvents_SinkHelper sinkHelper = new _DGXPanelEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_ClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes the first helper whose Click slot equals the handler, with the same release rule
        /// as the other remove_ methods.
        /// </summary>
        public void remove_Click(GADGETXLIB1Lib._DGXPanelEvents_ClickEventHandler handler)
        {
            lock (this)
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        _DGXPanelEvents_SinkHelper sinkHelper = (_DGXPanelEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_ClickDelegate != null && object.Equals(sinkHelper.m_ClickDelegate, handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Once the last helper of any event kind is gone, the connection point
                            // is released and the next add reconnects.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Stores the control's container; nothing is connected until the first add_ method runs
        /// Init.
        /// </summary>
        public _DGXPanelEvents_EventProvider(object container)
        {
            // The cast throws InvalidCastException if the object lacks the connection point
            // container interface. A null container passes the cast and fails only when Init first
            // uses it.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }
    }
}
