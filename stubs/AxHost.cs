// Stand-in for the framework's System.Windows.Forms.AxHost, whose ActiveX hosting Mono does not
// implement on Linux. It holds only what the wrappers call: it creates the stand-in control whose
// [Guid] is the class id, attaches it and its event sink, and docks it inside itself.
namespace System.Windows.Forms
{
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.InteropServices;

    public abstract class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private object ocx;
        private AboutBoxDelegate aboutBoxDelegate;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        protected delegate void AboutBoxDelegate();

        public enum ActiveXInvokeKind
        {
            MethodInvoke,
            PropertyGet,
            PropertySet
        }

        /// <summary>
        /// The saved state of a control; the stand-in controls keep theirs in their properties.
        /// </summary>
        public State OcxState { get; set; }

        public void BeginInit()
        {
        }

        /// <summary>
        /// Creates the control here, or when the handle is created if that comes first.
        /// </summary>
        public void EndInit()
        {
            this.CreateOcx();
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            this.CreateOcx();
            base.OnHandleCreated(e);
        }

        private void CreateOcx()
        {
            if (this.ocx != null)
            {
                return;
            }
            Type type = Array.Find(typeof(AxHost).Assembly.GetTypes(), t => t.IsDefined(typeof(GuidAttribute), false) && t.GUID == this.clsid);
            this.ocx = Activator.CreateInstance(type);
            this.AttachInterfaces();
            this.CreateSink();
            Control control = (Control)this.ocx;
            control.Dock = DockStyle.Fill;
            this.Controls.Add(control);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && this.ocx != null)
            {
                this.DetachSink();
            }
            base.Dispose(disposing);
        }

        protected object GetOcx()
        {
            return this.ocx;
        }

        protected virtual void AttachInterfaces()
        {
        }

        protected virtual void CreateSink()
        {
        }

        protected virtual void DetachSink()
        {
        }

        protected void SetAboutBoxDelegate(AboutBoxDelegate d)
        {
            this.aboutBoxDelegate = d;
        }

        protected static object GetIFontFromFont(Font font)
        {
            return new Stubs.ManagedStdFont(font);
        }

        protected static Font GetFontFromIFont(object font)
        {
            return Stubs.ManagedStdFont.ToFont((stdole.Font)font);
        }

        protected static Color GetColorFromOleColor(uint color)
        {
            return ColorTranslator.FromOle((int)color);
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return (uint)ColorTranslator.ToOle(color);
        }

        [AttributeUsage(AttributeTargets.Class)]
        public sealed class ClsidAttribute : Attribute
        {
            public ClsidAttribute(string clsid)
            {
                this.Value = clsid;
            }

            public string Value { get; }
        }

        public class State
        {
        }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base(kind + " of " + name + " before the control was created.")
            {
            }
        }

        /// <summary>
        /// Connects a sink to the source's connection point for the events interface.
        /// </summary>
        public class ConnectionPointCookie
        {
            private readonly UCOMIConnectionPoint connectionPoint;
            private readonly int cookie;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                Guid iid = eventInterface.GUID;
                ((UCOMIConnectionPointContainer)source).FindConnectionPoint(ref iid, out this.connectionPoint);
                this.connectionPoint.Advise(sink, out this.cookie);
            }

            public void Disconnect()
            {
                this.connectionPoint.Unadvise(this.cookie);
            }
        }
    }
}
