// Stand-in for a COM control's connection point: it keeps the advised sinks of one events
// interface and calls them by DispId, as COM's IDispatch::Invoke would.
namespace Stubs
{
    using System;
    using System.Collections.Generic;
    using System.Reflection;
    using System.Runtime.InteropServices;

    public class ConnectionPoint : UCOMIConnectionPoint
    {
        private readonly UCOMIConnectionPointContainer container;
        private readonly Type eventInterface;
        private readonly Dictionary<int, object> sinks = new Dictionary<int, object>();
        private int lastCookie;

        public ConnectionPoint(UCOMIConnectionPointContainer container, Type eventInterface)
        {
            this.container = container;
            this.eventInterface = eventInterface;
        }

        public Guid Iid
        {
            get { return this.eventInterface.GUID; }
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = ++this.lastCookie;
            this.sinks.Add(pdwCookie, pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            this.sinks.Remove(dwCookie);
        }

        public void GetConnectionInterface(out Guid pIID)
        {
            pIID = this.Iid;
        }

        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC)
        {
            ppCPC = this.container;
        }

        public void EnumConnections(out UCOMIEnumConnections ppenum)
        {
            throw new NotSupportedException();
        }

        /// <summary>
        /// Calls the events interface's member with this DispId on every sink; an interface without
        /// it raises nothing. A ref argument comes back changed in args.
        /// </summary>
        public void Fire(int dispId, object[] args)
        {
            MethodInfo method = Array.Find(this.eventInterface.GetMethods(), m => ((DispIdAttribute)Attribute.GetCustomAttribute(m, typeof(DispIdAttribute))).Value == dispId);
            if (method == null)
            {
                return;
            }
            foreach (object sink in new List<object>(this.sinks.Values))
            {
                method.Invoke(sink, args);
            }
        }
    }
}
