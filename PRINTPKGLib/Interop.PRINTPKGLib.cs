/*
 * Connects a COM connection-point event source to a .NET-style LayoutSaved event. The constructor
 * takes the COM object as a connection point container. The first handler added looks up the
 * connection point, and each handler gets its own sink helper, advised under its own cookie.
 * Removing the last helper, or calling Dispose, unadvises and releases the connection point, so
 * the next addition runs Init again. Adding, removing and disposing all lock on the instance.
 */
namespace PRINTPKGLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// _DPrintPkgEvents_EventProvider
    /// </summary>
    internal sealed class _DPrintPkgEvents_EventProvider : _DPrintPkgEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Set only by the constructor; Init needs it to find the connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one sink helper per added handler, each carrying its Advise cookie; null before
        /// Init and again after the last removal or Dispose.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means not connected; add_LayoutSaved tests this to decide whether Init must run
        /// first.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCPOut = null;
            // Interface ID passed to FindConnectionPoint to select which event interface's
            // connection point the container returns.
            System.Guid tmp = new System.Guid(new byte[] {
                        38,
                        66,
                        48,
                        238,
                        177,
                        17,
                        211,
                        17,
                        171,
                        230,
                        68,
                        69,
                        83,
                        84,
                        0,
                        0});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCPOut);
            this.m_ConnectionPoint = ((System.Runtime.InteropServices.ComTypes.IConnectionPoint)(pCPOut));
            // A fresh list is made each time the connection is re-established.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Add named event handler
        /// </summary>
        public void add_LayoutSaved(_DPrintPkgEvents_LayoutSavedEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DPrintPkgEvents_SinkHelper helper = new _DPrintPkgEvents_SinkHelper();
                int cookie = 0;
                // The cookie returned by Advise identifies this helper's subscription, and
                // Unadvise later needs exactly this value.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LayoutSavedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Remove named event handler
        /// </summary>
        public void remove_LayoutSaved(_DPrintPkgEvents_LayoutSavedEventHandler handler) {
            lock (this) {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                // The count is taken before any removal, so it still holds the original list size
                // inside the loop.
                int count = this.m_aEventSinkHelpers.Count;
                for (int index = 0; (index < count); index = (index + 1)) {
                    _DPrintPkgEvents_SinkHelper helper = ((_DPrintPkgEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Handlers are matched by delegate equality, and only the first match is
                    // removed, so a handler added twice needs two removals.
                    if (((helper.m_LayoutSavedDelegate != null) 
                                && helper.m_LayoutSavedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // A count of 1 means the removed helper was the only one, e.g. one handler
                        // added then removed; the connection is then dropped entirely.
                        if ((count == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        public _DPrintPkgEvents_EventProvider(object obj0) 
                : base() {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(obj0));
        }
        
        public void Dispose() {
            lock (this) {
                if ((this.m_ConnectionPoint != null)) {
                    // Each remaining helper's cookie is unadvised before the connection point
                    // itself is released.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < count); index = (index + 1)) {
                        _DPrintPkgEvents_SinkHelper helper = ((_DPrintPkgEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            System.GC.SuppressFinalize(this);
        }
    }
}
