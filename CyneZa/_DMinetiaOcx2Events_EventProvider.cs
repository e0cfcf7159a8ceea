/*
 * Connects to a COM object's event source so event sink helpers can be advised and later detached.
 * The constructor casts the wrapped object to a connection point container, Init looks up one
 * connection point by interface GUID and creates the helper list, and Dispose unadvises each
 * helper by its cookie and releases that point.
 */
namespace CyneZa
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    internal sealed partial class _DMinetiaOcx2Events_EventProvider : _DMinetiaOcx2Events_Event, IDisposable
    {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        public _DMinetiaOcx2Events_EventProvider(object RCWObject)
        {
            // The cast throws if the object does not implement IConnectionPointContainer.
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) RCWObject;
        }

        public void Dispose()
        {
            lock (this)
            {
                // Before Init, or on a second call, this is null and nothing is unadvised or
                // released.
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DMinetiaOcx2Events_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    // Clearing both fields makes a later Dispose skip this block.
                    this.m_aEventSinkHelpers = null;
                }
            }
            GC.SuppressFinalize(this);
        }

        private void Init()
        {
            Guid guid;
            System.Runtime.InteropServices.ComTypes.IConnectionPoint ppCP = null;
            byte[] b = new byte[] { 
                0x10, 0x88, 0x85, 5, 0xb0, 0x74, 0xbd, 0x49, 0x9f, 0x41, 0x74, 0xec, 0x99, 0x5c, 6, 0x40
             };
            // The 16 bytes form the GUID of the event interface whose connection point is
            // requested.
            guid = new Guid(b);
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out ppCP);
            this.m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint) ppCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }
    }
}
