// Stand-in for a QuickTime object's connection point. QuickTime's COM server is a Windows host
// that these machines lack, and Mono has no COM, so a QuickTime object can't be created here.
// This object plays its part for the event provider of Interop.QTOLibrary: it hands out its
// connection point only for the IID of _IQTObjectEvents, keeps each advised sink under a fresh
// cookie until Unadvise drops it, and fires QTEvent and Error to every advised sink, as the
// QuickTime object does.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using QTOLibrary;

namespace QTObjectConnectionPoint
{
    public class QTObject : IConnectionPointContainer
    {
        private const int CONNECT_E_NOCONNECTION = unchecked((int)0x80040200);
        private readonly EventsConnectionPoint eventsConnectionPoint = new EventsConnectionPoint();

        /// <summary>The number of sinks advised and not yet unadvised.</summary>
        public int Subscriptions
        {
            get { return this.eventsConnectionPoint.Sinks.Count; }
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            if (riid != typeof(_IQTObjectEvents).GUID)
            {
                throw new COMException("No connection point for " + riid, CONNECT_E_NOCONNECTION);
            }
            ppCP = this.eventsConnectionPoint;
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum)
        {
            throw new NotImplementedException();
        }

        /// <summary>Fires QTEvent to every sink and hands back the Cancel that they left.</summary>
        public bool FireQTEvent(int eventClass, int eventID, int flags, QTEventObject eventObject)
        {
            bool cancel = false;
            foreach (_IQTObjectEvents sink in new List<_IQTObjectEvents>(this.eventsConnectionPoint.Sinks.Values))
            {
                sink.QTEvent(eventClass, eventID, flags, eventObject, ref cancel);
            }
            return cancel;
        }

        public void FireError(int errorCode)
        {
            foreach (_IQTObjectEvents sink in new List<_IQTObjectEvents>(this.eventsConnectionPoint.Sinks.Values))
            {
                sink.Error(errorCode);
            }
        }

        private sealed class EventsConnectionPoint : IConnectionPoint
        {
            internal readonly SortedDictionary<int, _IQTObjectEvents> Sinks = new SortedDictionary<int, _IQTObjectEvents>();
            private int lastCookie;

            public void Advise(object pUnkSink, out int pdwCookie)
            {
                pdwCookie = ++this.lastCookie;
                this.Sinks.Add(pdwCookie, (_IQTObjectEvents)pUnkSink);
            }

            public void Unadvise(int dwCookie)
            {
                this.Sinks.Remove(dwCookie);
            }

            public void GetConnectionInterface(out Guid pIID)
            {
                throw new NotImplementedException();
            }

            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC)
            {
                throw new NotImplementedException();
            }

            public void EnumConnections(out IEnumConnections ppEnum)
            {
                throw new NotImplementedException();
            }
        }
    }
}
