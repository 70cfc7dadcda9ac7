/*
 * Connects .NET delegates to COM events raised by a slide object, using one sink helper object for
 * each subscribed handler. The constructor keeps the object's IConnectionPointContainer. The first
 * add_ call runs Init, which finds the connection point for a fixed sink interface identifier and
 * creates the helper list. Each add_ method advises a new _IImageKitSlideEvents_SinkHelper, stores
 * the returned cookie and the handler in one per-event field, and appends the helper to the list.
 * Each remove_ method unadvises the first helper whose field for that event equals the handler;
 * when that helper was the last one, it releases the connection point and clears both fields so a
 * later add_ starts again from Init. Every add and remove method locks on the instance itself, so
 * these methods run one at a time.
 */
#pragma warning disable 1591

namespace IMAGEKIT7SLIDELib {
    
    
    /// <summary>
    /// EventProvider for _IImageKitSlideEvents
    /// </summary>
    internal sealed partial class _IImageKitSlideEvents_EventProvider : _IImageKitSlideEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Reference to the connection point container
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Reference to the helper objects connection points
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Reference to the actual connection point for this EventProvider
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Finds the connection point for the sink interface in the connection point container
        /// </summary>
        private void Init() {
            // Init is called only from the add_ methods, under their lock, and only while
            // m_ConnectionPoint is null. It depends on m_ConnectionPointContainer having been set
            // by the constructor. It asks the container for the connection point that matches the
            // sink interface, then starts a new, empty helper list.
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pConnectionPoint = null;
            // The interface identifier is built from a fixed 16-byte array, in the byte order that
            // the Guid(byte[]) constructor expects. Changing any byte makes FindConnectionPoint
            // look up a different interface.
            System.Guid SinkID = new System.Guid(new byte[] {
                        194,
                        27,
                        218,
                        103,
                        184,
                        203,
                        197,
                        69,
                        145,
                        40,
                        25,
                        162,
                        74,
                        116,
                        120,
                        84});
            m_ConnectionPointContainer.FindConnectionPoint(ref SinkID, out pConnectionPoint);
            // From this point on, the add_ methods skip Init until a remove_ method takes away the
            // last helper and sets this field back to null.
            m_ConnectionPoint = ((System.Runtime.InteropServices.ComTypes.IConnectionPoint)(pConnectionPoint));
            // The list is created only after the connection point was found. A non-null list
            // therefore goes with a non-null connection point, which lets the remove_ methods test
            // only the list.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Every call creates its own helper and its own registration, even when the same handler
        /// was added before. Adding one handler twice leaves two helpers, and it takes two calls to
        /// remove_Click to detach both.
        /// </summary>
        public void add_Click(_IImageKitSlideEvents_ClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // The connection is made lazily. The field is also null again after the last
                // handler of any event was removed, so this check reconnects in that case too.
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                // Advise registers the helper as a sink on the connection point and returns a
                // cookie that identifies this one registration. The remove_ methods need that
                // cookie for Unadvise. If Advise throws, the helper is never added to the list and
                // the lock is still released by the finally block.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only the Click field of this helper is set, and its other delegate fields stay
                // null. Because of that, the remove_ methods for other events never match this
                // helper.
                helper.m_ClickDelegate = handler;
                // Helpers are appended in the order they were subscribed. The remove_ methods scan
                // from the front, so the earliest matching subscription is the one removed first.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                // Releasing the lock in finally keeps the instance usable after Init or Advise
                // throws.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Does nothing when the list is null, which happens before the first subscription or after
        /// the last one was removed. It also does nothing when no helper matches. Otherwise it
        /// removes exactly one helper, the first whose Click field equals the handler.
        /// </summary>
        public void remove_Click(_IImageKitSlideEvents_ClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    // cnt is the list size before anything is removed. It serves as the loop bound
                    // and also tells whether the removed helper was the last one. For example,
                    // with 3 helpers cnt is 3, so removing one leaves 2 and the connection stays
                    // open. With cnt equal to 1, removing that helper empties the list and the
                    // teardown below runs.
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            // Delegate equality compares the target and the method. A new delegate
                            // built from the same instance method on the same object therefore
                            // matches the stored one, even though it is a different delegate
                            // object.
                            if ((((helper.m_ClickDelegate != null) 
                                        && helper.m_ClickDelegate.Equals(handler)) 
                                        == true)) {
                                // The helper is removed from the list before Unadvise. Both
                                // branches below then leave the loop, so the shift of later
                                // indexes caused by RemoveAt is never read.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // The cookie saved in add_Click identifies which registration to
                                // cancel on the connection point.
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // cnt counts helpers for all events together, so the connection
                                // stays open while any helper for any event remains.
                                if ((cnt > 1)) {
                                    break;
                                }
                                // ReleaseComObject drops this runtime callable wrapper's reference
                                // to the connection point. Setting both fields to null returns the
                                // provider to its state before Init, while the container reference
                                // is kept for the next Init.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            // The index advances only when there is no match. If nothing matches
                            // after cnt entries, the loop ends and nothing has changed.
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                // Released in finally so that an exception from Unadvise or ReleaseComObject does
                // not leave the instance locked.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_Click, but the handler goes into the DblClick field. A Click handler
        /// and a DblClick handler added in turn give two helpers, with two cookies, on one
        /// connection point.
        /// </summary>
        public void add_DblClick(_IImageKitSlideEvents_DblClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only this field is set, so remove_Click never matches a helper created here.
                helper.m_DblClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches only on the DblClick field, with the same first-match, count-before-removal
        /// rules as remove_Click.
        /// </summary>
        public void remove_DblClick(_IImageKitSlideEvents_DblClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_DblClickDelegate != null) 
                                        && helper.m_DblClickDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // With one Click helper and one DblClick helper, cnt is 2.
                                // Removing the DblClick handler breaks here and keeps the
                                // connection open for the Click helper.
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a KeyDown subscription: connects if needed, advises a new helper, and stores the
        /// cookie and the handler in the helper's KeyDown field.
        /// </summary>
        public void add_KeyDown(_IImageKitSlideEvents_KeyDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Passing null, or a handler that was never added, changes nothing. Equals on a stored
        /// delegate returns false for null, and helpers whose KeyDown field is null are skipped by
        /// the first test.
        /// </summary>
        public void remove_KeyDown(_IImageKitSlideEvents_KeyDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_KeyDownDelegate != null) 
                                        && helper.m_KeyDownDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                // Reached only when the removed helper was the only one left for
                                // any event. This closes the connection until the next add_ call.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a KeyPress subscription, following the same steps as add_Click but using the
        /// helper's KeyPress field.
        /// </summary>
        public void add_KeyPress(_IImageKitSlideEvents_KeyPressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyPressDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first helper whose KeyPress field equals the handler, and tears down the
        /// connection if it was the only helper.
        /// </summary>
        public void remove_KeyPress(_IImageKitSlideEvents_KeyPressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            // The cast holds because only the add_ methods put items in this list,
                            // and each of them adds a _IImageKitSlideEvents_SinkHelper.
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_KeyPressDelegate != null) 
                                        && helper.m_KeyPressDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a KeyUp subscription. If Advise fails, the list and the other subscriptions are
        /// left untouched.
        /// </summary>
        public void add_KeyUp(_IImageKitSlideEvents_KeyUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first KeyUp match only. Earlier KeyUp subscriptions of the same handler stay
        /// in place until they are removed by further calls.
        /// </summary>
        public void remove_KeyUp(_IImageKitSlideEvents_KeyUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_KeyUpDelegate != null) 
                                        && helper.m_KeyUpDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a MouseDown subscription, with its own helper and cookie, stored in the helper's
        /// MouseDown field.
        /// </summary>
        public void add_MouseDown(_IImageKitSlideEvents_MouseDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first helper whose MouseDown field equals the handler, using the same loop
        /// and teardown rules as remove_Click.
        /// </summary>
        public void remove_MouseDown(_IImageKitSlideEvents_MouseDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_MouseDownDelegate != null) 
                                        && helper.m_MouseDownDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a MouseMove subscription. Each call advises a separate helper, so adding the same
        /// handler twice registers two sinks on the connection point.
        /// </summary>
        public void add_MouseMove(_IImageKitSlideEvents_MouseMoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseMoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one MouseMove subscription per call. After two identical adds, one call leaves
        /// one registration still advised.
        /// </summary>
        public void remove_MouseMove(_IImageKitSlideEvents_MouseMoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_MouseMoveDelegate != null) 
                                        && helper.m_MouseMoveDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a MouseUp subscription under the instance lock, connecting first if no connection
        /// is open.
        /// </summary>
        public void add_MouseUp(_IImageKitSlideEvents_MouseUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching MouseUp helper. The connection is released only when that
        /// helper was the last one in the list.
        /// </summary>
        public void remove_MouseUp(_IImageKitSlideEvents_MouseUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_MouseUpDelegate != null) 
                                        && helper.m_MouseUpDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a Progress subscription. The helper keeps its cookie so that remove_Progress can
        /// unadvise exactly this registration.
        /// </summary>
        public void add_Progress(_IImageKitSlideEvents_ProgressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ProgressDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first helper whose Progress field equals the handler. Helpers for other
        /// events are passed over because their Progress field is null.
        /// </summary>
        public void remove_Progress(_IImageKitSlideEvents_ProgressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_ProgressDelegate != null) 
                                        && helper.m_ProgressDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a StartSlide subscription, following the same steps as the other add_ methods but
        /// using the helper's StartSlide field.
        /// </summary>
        public void add_StartSlide(_IImageKitSlideEvents_StartSlideEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_StartSlideDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching StartSlide helper, and releases the connection when no helper
        /// for any event is left.
        /// </summary>
        public void remove_StartSlide(_IImageKitSlideEvents_StartSlideEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_StartSlideDelegate != null) 
                                        && helper.m_StartSlideDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds an EndSlide subscription with its own helper, cookie, and list entry.
        /// </summary>
        public void add_EndSlide(_IImageKitSlideEvents_EndSlideEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                _IImageKitSlideEvents_SinkHelper helper = new _IImageKitSlideEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_EndSlideDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching EndSlide helper, with the same first-match and last-helper
        /// teardown rules as remove_Click.
        /// </summary>
        public void remove_EndSlide(_IImageKitSlideEvents_EndSlideEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do  {
                            _IImageKitSlideEvents_SinkHelper helper = ((_IImageKitSlideEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                            if ((((helper.m_EndSlideDelegate != null) 
                                        && helper.m_EndSlideDelegate.Equals(handler)) 
                                        == true)) {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt > 1)) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only stores the container; no connection is made until the first add_ call. The
        /// interface cast throws InvalidCastException if the object does not support
        /// IConnectionPointContainer.
        /// </summary>
        public _IImageKitSlideEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Takes no lock and does not touch the helper list or the connection point fields.
        /// </summary>
        public void Dispose() {
            // Looks up Object's non-public Finalize method through reflection and invokes it on
            // this instance. Invocation dispatches virtually, so any finalizer this type defines
            // is what runs.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(this, null);
            // Keeps the garbage collector from calling the finalizer a second time after Dispose
            // has already run it.
            System.GC.SuppressFinalize(this);
        }
    }
}
#pragma warning restore 1591
