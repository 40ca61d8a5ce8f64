/*
 * Carries the panel control's events to managed delegates. The event provider keeps these helpers
 * in its list and, when it releases them, unadvises each one by the cookie stored here. Each
 * interface method forwards to its own delegate field when that field is set and otherwise returns
 * without effect, so an event without a handler on a helper is dropped there.
 */
namespace GADGETXLIB1Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// One sink for each handler the event provider adds: the control calls it through the events
    /// interface, and it calls the one delegate that is set, passing ref arguments through.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class _DGXPanelEvents_SinkHelper : _DGXPanelEvents
    {
        /// <summary>
        /// The cookie the connection point gave when this helper was advised; ReleaseSinks passes
        /// it to Unadvise, so it has to stay unchanged while the helper is registered.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// The delegate fields are public and written from outside this class; a null field means
        /// this helper has no handler for that event.
        /// </summary>
        public _DGXPanelEvents_ClickEventHandler m_ClickDelegate;
        public _DGXPanelEvents_DblClickEventHandler m_DblClickDelegate;
        public _DGXPanelEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _DGXPanelEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _DGXPanelEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _DGXPanelEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _DGXPanelEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DGXPanelEvents_MouseUpEventHandler m_MouseUpDelegate;

        /// <summary>
        /// With no handler set, the event is ignored and nothing is raised.
        /// </summary>
        public void Click()
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }

        public void DblClick()
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate();
            }
        }

        /// <summary>
        /// KeyCode goes to the handler by reference, so a value the handler writes comes back to
        /// the caller of this method; with no handler it comes back unchanged.
        /// </summary>
        public void KeyDown(ref short KeyCode, short Shift)
        {
            if (this.m_KeyDownDelegate != null)
            {
                this.m_KeyDownDelegate(ref KeyCode, Shift);
            }
        }

        /// <summary>
        /// KeyAscii is passed by reference in the same way, so the handler's replacement character
        /// reaches the caller.
        /// </summary>
        public void KeyPress(ref short KeyAscii)
        {
            if (this.m_KeyPressDelegate != null)
            {
                this.m_KeyPressDelegate(ref KeyAscii);
            }
        }

        public void KeyUp(ref short KeyCode, short Shift)
        {
            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate(ref KeyCode, Shift);
            }
        }

        /// <summary>
        /// Button, Shift and the position are forwarded as received, with no conversion of x or y.
        /// </summary>
        public void MouseDown(short Button, short Shift, int x, int y)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(Button, Shift, x, y);
            }
        }

        public void MouseMove(short Button, short Shift, int x, int y)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(Button, Shift, x, y);
            }
        }

        public void MouseUp(short Button, short Shift, int x, int y)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(Button, Shift, x, y);
            }
        }
    }
}
