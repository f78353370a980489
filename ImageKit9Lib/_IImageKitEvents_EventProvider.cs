/*
 * Manages subscriptions to a COM object's outgoing event interface on behalf of .NET delegates.
 * The object given to the constructor is used as a connection point container, and the first
 * handler added for any event finds one shared connection point through Init. Each add method
 * creates its own sink helper, connects it with Advise, stores the returned cookie and the one
 * delegate on that helper, and appends it to a shared list. Each remove method finds the first
 * helper whose field for the same event equals the handler, disconnects it by its cookie, and
 * after the last helper of all events releases the connection point and clears both fields so a
 * later add starts over. Every add and remove method runs under the provider's own monitor, and
 * Dispose runs the type's Finalize method through reflection and then suppresses finalization.
 */
namespace ImageKit9Lib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    /// <summary>
    /// This class is used to manage connection points, which call the _IImageKitEvents interface
    /// </summary>
    internal sealed partial class _IImageKitEvents_EventProvider : _IImageKitEvents_Event, IDisposable
    {
        /// <summary>
        /// Connection point container
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Helper objects which store, for each connection between the connection point
        /// and a sink, extra information such as the cookie needed to release the connection.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// The connection point
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// The constructor
        /// </summary>
        /// <param name="container"></param>
        public _IImageKitEvents_EventProvider(Object container)
        {
            // Only the cast happens here and no connection is made until the first add. An object
            // that does not implement IConnectionPointContainer fails at once with
            // InvalidCastException. A null container passes the cast and fails only later, with
            // NullReferenceException, when the first add calls Init.
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }
        /// <summary>
        /// Called each time a first sink  register for the event
        /// - find the connection point 
        /// - allocate array which stores the helper objects which connects the connection point 
        /// with the sink.
        /// </summary>
        private void Init()
        {
            // The out value goes to a local first, so m_ConnectionPoint is written only after
            // FindConnectionPoint has returned without throwing.
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
            // The connection point is looked up by the interface identifier built from these
            // sixteen bytes; the Guid byte-array constructor accepts exactly sixteen.
            Guid connectionPointGuid = new Guid(new byte[] { 59, 17, 41, 192, 4, 30, 208, 72, 170, 8, 137, 242, 249, 8, 239, 163 });
            // The interop declaration of FindConnectionPoint returns void, so a failing result
            // comes back as an exception; both fields then stay null and the next add tries Init
            // again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref connectionPointGuid, out tempConnectionPoint);
            // This is the only place m_ConnectionPoint becomes non-null, and every add method
            // tests it to decide whether Init must run first.
            this.m_ConnectionPoint = tempConnectionPoint;
            // A fresh empty list is made on each Init, which runs only while both fields are null,
            // so no existing helper can be dropped. The two fields are set together here and
            // cleared together in the remove methods, so they are always both null or both set.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_Click(ImageKit9Lib._IImageKitEvents_ClickEventHandler handler)
        {
            // Every add and remove method takes the monitor on this same provider instance.
            // Subscription changes from several threads therefore run one at a time, and the lazy
            // setup in Init cannot run twice at once.
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null connection point means either no handler has been added yet or the last
                // handler of any event was removed. In both cases the helper list is null too, so
                // Init must rebuild both.
                if (this.m_ConnectionPoint == null)
                {
                    // Init must run before Advise below, which calls through m_ConnectionPoint. If
                    // Init throws, the field stays null and the next add tries again.
                    Init();
                }
                // Each subscription gets its own helper, even when the same handler is added
                // twice. Every handler thus has its own connection and its own cookie.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Advise connects the helper to the connection point and returns the cookie that
                // names this connection. If it throws, the helper never reaches the list, though a
                // connection point just found by Init stays held with an empty list.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is kept on the helper because remove_Click must pass exactly this
                // value to Unadvise to end this one connection.
                sinkHelper.m_dwCookie = cookie;
                // Only the click field is set on this helper. So only remove_Click can find it,
                // since each remove method checks its own field for null before comparing.
                sinkHelper.m_ClickDelegate = handler;
                // The list is added to only after Advise has succeeded. List order is the search
                // order for removal: the earliest helper whose click delegate equals the handler
                // is the one removed.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Exit sits in finally so the monitor is released even when Init, Advise or the
                // list insert throws.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_Click(ImageKit9Lib._IImageKitEvents_ClickEventHandler handler)
        {
            // This is the same monitor the add methods use, so the list cannot change between
            // reading its Count and calling RemoveAt.
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list means nothing is subscribed to any event, either never initialized
                // or cleared after the last removal, so the call does nothing.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count is read once before the loop. The loop breaks right after RemoveAt, so
                    // this value is never used to index the shorter list.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    // The guard skips the do-while body for an empty list. An empty list exists
                    // when Advise failed on the first subscription after Init had already created
                    // it.
                    if (0 < helperCount) do
                    {
                        // Each element can be cast to a sink helper because only the add methods
                        // insert into this list.
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Delegate Equals compares target and method, so a new delegate built from
                        // the same method on the same object still matches. Helpers made for other
                        // events have no click delegate and are skipped, and a null handler
                        // matches nothing.
                        if (eventSinkHelper.m_ClickDelegate != null && eventSinkHelper.m_ClickDelegate.Equals(handler))
                        {
                            // The helper leaves the list before Unadvise. If Unadvise throws, the
                            // entry is already gone and a later remove will not find it again.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // The cookie stored by add_Click ends only this helper's connection;
                            // every other helper stays connected.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // helperCount was read before RemoveAt, so 1 here means the list
                                // is now empty. Example: with click handlers A and B, removing A
                                // sees 2 and keeps the connection point; removing B then sees 1
                                // and releases the runtime wrapper's reference.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                // Clearing both fields restores the state before the first add, so
                                // the next add for any event runs Init again.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Only the first matching helper is removed, so a handler added twice
                            // needs two removes.
                            break;
                        }
                        // The index moves on only after a miss. Reaching helperCount means the
                        // handler was never subscribed, and the method returns with nothing
                        // changed.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                // Released in finally so an exception from Unadvise or ReleaseComObject does not
                // leave the provider locked.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_DblClick(ImageKit9Lib._IImageKitEvents_DblClickEventHandler handler)
        {
            // Takes the same instance monitor as every other add and remove, so this subscription
            // cannot overlap a concurrent removal of the last handler.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Tested on every add, not only the first ever, because a remove that empties the
                // list sets the connection point back to null.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // One helper per call: adding the same double-click handler twice yields two
                // helpers, two connections and two cookies.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, nothing below runs, so no helper without a live connection is
                // listed.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Stored for remove_DblClick, which hands this cookie to Unadvise.
                sinkHelper.m_dwCookie = cookie;
                // Sets the double-click field, which remove_DblClick tests for null before
                // comparing.
                sinkHelper.m_DblClickDelegate = handler;
                // Appended last, after the connection and cookie are in place.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_DblClick(ImageKit9Lib._IImageKitEvents_DblClickEventHandler handler)
        {
            // The lock covers the search, the removal and the possible release, so they happen as
            // one step for other threads.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns with no effect when no helper exists at all, whether for this event or
                // any other.
                if (this.m_aEventSinkHelpers != null)
                {
                    // This count covers helpers for every event, not just double-click ones.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Equals on delegates compares target and method, so a freshly built
                        // delegate for the same method and object removes the subscription.
                        if (eventSinkHelper.m_DblClickDelegate != null && eventSinkHelper.m_DblClickDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Unadvise runs after the helper is out of the list and ends only the
                            // connection named by this helper's cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Example: one click handler and one double-click handler.
                                // Removing the double-click one sees a count of 2, so the shared
                                // connection point stays for the click handler.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stops after one match; a second subscription of the same handler
                            // stays connected.
                            break;
                        }
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                // Released in finally so a failing Unadvise does not keep other threads waiting.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_KeyDown(ImageKit9Lib._IImageKitEvents_KeyDownEventHandler handler)
        {
            // Serializes with all other add and remove methods on this provider, so the null check
            // and Init below happen together.
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null connection point also follows the removal of the last handler, so Init
                // may run more than once over the provider's life.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // A separate helper per key-down subscription, each with its own cookie.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // On success the connection is live before the delegate is stored on the helper
                // two lines below.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Without this cookie remove_KeyDown could not end the connection.
                sinkHelper.m_dwCookie = cookie;
                // The key-down field is the one remove_KeyDown compares against its handler.
                sinkHelper.m_KeyDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Exit in finally keeps the monitor balanced when Init or Advise throws.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_KeyDown(ImageKit9Lib._IImageKitEvents_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing to remove when the list was never made or was cleared after the last
                // removal.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Read once; since the loop ends at the first removal, the shrinking list is
                    // never indexed with this value.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    // Zero helpers means no loop pass at all.
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // A helper for another event has no key-down delegate and is passed over;
                        // only helpers from add_KeyDown can match.
                        if (eventSinkHelper.m_KeyDownDelegate != null && eventSinkHelper.m_KeyDownDelegate.Equals(handler))
                        {
                            // Out of the list first, then disconnected by cookie below.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // A count of 1 before removal means no helper of any event is
                                // left, so the connection point itself is released.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                // With both fields null, the next add for any event finds the
                                // connection point afresh through Init.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One removal per call, even if the handler was added several times.
                            break;
                        }
                        // Miss: move to the next helper; running off the end leaves everything
                        // unchanged.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_KeyPress(ImageKit9Lib._IImageKitEvents_KeyPressEventHandler handler)
        {
            // Same monitor as the other subscription methods, so concurrent adds cannot both see a
            // null connection point and both run Init.
            System.Threading.Monitor.Enter(this);
            try
            {
                // A fresh Init happens whenever the connection point was dropped by the last
                // removal or was never found.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // One helper per key-press subscription; duplicates are not merged.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // A throw here leaves the list as it was.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie lets remove_KeyPress end exactly this connection.
                sinkHelper.m_dwCookie = cookie;
                // Only the key-press delegate goes on this helper, so no other remove method can
                // match it.
                sinkHelper.m_KeyPressDelegate = handler;
                // Listed after connecting, so the list holds only helpers that Advise accepted.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally whatever happens above.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_KeyPress(ImageKit9Lib._IImageKitEvents_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list means no subscriptions of any kind; the method ends with no effect.
                if (this.m_aEventSinkHelpers != null)
                {
                    // This count covers all events together, which is what the release test below
                    // depends on.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Delegate equality is by target and method, so removal works with a new
                        // delegate instance for the same method on the same object.
                        if (eventSinkHelper.m_KeyPressDelegate != null && eventSinkHelper.m_KeyPressDelegate.Equals(handler))
                        {
                            // Removing from the list before Unadvise means a throwing Unadvise
                            // still leaves the helper unlisted.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Ends this helper's connection only; other key-press helpers keep
                            // theirs.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Example: two key-press subscriptions of the same handler. The
                                // first remove sees 2 and keeps the connection point; the second
                                // sees 1 and releases it.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Only the earliest matching helper is removed.
                            break;
                        }
                        // Advance after a miss; a handler that was never added leaves the list
                        // unchanged.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_KeyUp(ImageKit9Lib._IImageKitEvents_KeyUpEventHandler handler)
        {
            // Entering the provider's monitor keeps Init, Advise and the list update together as
            // one step for other threads.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Tested on every call, since the last removal of any event resets the connection
                // point to null.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Each key-up subscription gets a new helper.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // The helper is connected before it is listed, so a throwing Advise leaves no
                // trace in the list.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // remove_KeyUp later passes this cookie to Unadvise.
                sinkHelper.m_dwCookie = cookie;
                // Sets the key-up field, the one remove_KeyUp checks.
                sinkHelper.m_KeyUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally so a throwing Init or Advise does not keep the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_KeyUp(ImageKit9Lib._IImageKitEvents_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Without a list there is nothing to search, so the call returns.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Captured once; the break right after RemoveAt means the shorter list is
                    // never walked with it.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Matches only helpers created by add_KeyUp whose delegate equals the
                        // handler by target and method.
                        if (eventSinkHelper.m_KeyUpDelegate != null && eventSinkHelper.m_KeyUpDelegate.Equals(handler))
                        {
                            // The helper is unlisted first; the cookie is still read from the
                            // local reference on the next line.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // helperCount was taken before RemoveAt, so 1 means the list is
                                // now empty across all events.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                // Nulling the connection point makes the next add run Init again.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stops at the first match, so duplicate subscriptions come off one
                            // per call.
                            break;
                        }
                        // Next helper; reaching the end means no match and no change.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseDown(ImageKit9Lib._IImageKitEvents_MouseDownEventHandler handler)
        {
            // Same lock as every subscription method on this instance.
            System.Threading.Monitor.Enter(this);
            try
            {
                // The connection point is found lazily, on the first add after construction or
                // after the last handler was removed.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // New helper per subscription; the same mouse-down handler added twice gets two.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Advise returns the cookie for this connection; a throw stops here with nothing
                // listed.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept on the helper for the Unadvise call in remove_MouseDown.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set, tying the helper to remove_MouseDown.
                sinkHelper.m_MouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the monitor on every path.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseDown(ImageKit9Lib._IImageKitEvents_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list means no helpers for any event, so nothing is removed.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Includes helpers for every event, which matters for the release test below.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    // The guard avoids reading index 0 of an empty list.
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Helpers from other add methods carry no mouse-down delegate and are
                        // skipped.
                        if (eventSinkHelper.m_MouseDownDelegate != null && eventSinkHelper.m_MouseDownDelegate.Equals(handler))
                        {
                            // Unlisted before Unadvise, so a throwing Unadvise leaves the helper
                            // out of the list.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Ends this subscription's connection by its stored cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Example: mouse-down handler A and click handler B; removing A
                                // sees 2, so the connection point stays for B.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One removal per call.
                            break;
                        }
                        // Only reached on a miss.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseMove(ImageKit9Lib._IImageKitEvents_MouseMoveEventHandler handler)
        {
            // Serializes with every other add and remove on this provider.
            System.Threading.Monitor.Enter(this);
            try
            {
                // True on the first add overall and again after any remove that emptied the list.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper dedicated to one mouse-move subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connecting can throw; then the helper is never stored.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is what remove_MouseMove needs to disconnect this helper.
                sinkHelper.m_dwCookie = cookie;
                // The mouse-move field is the one remove_MouseMove compares against its handler.
                sinkHelper.m_MouseMoveDelegate = handler;
                // Appended once Advise has succeeded.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released even on an exception.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseMove(ImageKit9Lib._IImageKitEvents_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns when no helper exists at all.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Snapshot taken before any change.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Example: list [click A, mouse-move B, mouse-move B]; removing B matches
                        // index 1 and leaves [click A, mouse-move B].
                        if (eventSinkHelper.m_MouseMoveDelegate != null && eventSinkHelper.m_MouseMoveDelegate.Equals(handler))
                        {
                            // List first, connection next.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnects just this helper by its cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // In the example above the count was 3, so the connection point is
                                // kept; it is released only when the count read before removal was
                                // 1.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // The second subscription of B stays until another remove.
                            break;
                        }
                        // Move on after a miss.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseUp(ImageKit9Lib._IImageKitEvents_MouseUpEventHandler handler)
        {
            // Takes the provider's monitor so Init cannot run twice at once.
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null connection point sends this call through Init first.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // New helper for this mouse-up subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Advise connects the helper and gives back its cookie.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Saved for remove_MouseUp.
                sinkHelper.m_dwCookie = cookie;
                // Ties the helper to the mouse-up event only.
                sinkHelper.m_MouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseUp(ImageKit9Lib._IImageKitEvents_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list ends the call at once.
                if (this.m_aEventSinkHelpers != null)
                {
                    // The total helper count, taken once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only add_MouseUp helpers have this field set; equality is by target and
                        // method.
                        if (eventSinkHelper.m_MouseUpDelegate != null && eventSinkHelper.m_MouseUpDelegate.Equals(handler))
                        {
                            // Unlisted before disconnecting.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Ends only this helper's connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Count 1 before RemoveAt: the list is now empty, so the
                                // connection point is released.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                // Cleared so the next add for any event finds it again through
                                // Init.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // First match only.
                            break;
                        }
                        // Continue after a miss.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_StartDispImage(ImageKit9Lib._IImageKitEvents_StartDispImageEventHandler handler)
        {
            // Same lock as all other add and remove methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init runs when nothing is connected yet or after the last removal.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // One helper for this start-display-image subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // A throw here leaves the list untouched.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // remove_StartDispImage passes this cookie to Unadvise.
                sinkHelper.m_dwCookie = cookie;
                // This field is what remove_StartDispImage looks for.
                sinkHelper.m_StartDispImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_StartDispImage(ImageKit9Lib._IImageKitEvents_StartDispImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No helpers at all, so no effect.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Counts helpers of every event.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Helpers from other events are skipped because this field is not set on
                        // them.
                        if (eventSinkHelper.m_StartDispImageDelegate != null && eventSinkHelper.m_StartDispImageDelegate.Equals(handler))
                        {
                            // Removed from the list before the connection ends.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // The stored cookie identifies just this connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // helperCount is the count before removal; 1 means no
                                // subscriptions remain.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stop after the first matching helper.
                            break;
                        }
                        // Miss: next index.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_EndDispImage(ImageKit9Lib._IImageKitEvents_EndDispImageEventHandler handler)
        {
            // Holds the monitor for lazy setup and list update together.
            System.Threading.Monitor.Enter(this);
            try
            {
                // The connection point may have been released by an earlier remove, so this is
                // checked every time.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // New helper, even if this end-display-image handler is already subscribed.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects before storing the delegate.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Needed later to end exactly this connection.
                sinkHelper.m_dwCookie = cookie;
                // The end-display-image field, matched by remove_EndDispImage.
                sinkHelper.m_EndDispImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally keeps the monitor balanced.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_EndDispImage(ImageKit9Lib._IImageKitEvents_EndDispImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns at once when no list exists.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Read before any removal; the release test depends on that.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Matching is by delegate equality, target and method, not by reference
                        // identity.
                        if (eventSinkHelper.m_EndDispImageDelegate != null && eventSinkHelper.m_EndDispImageDelegate.Equals(handler))
                        {
                            // The entry is gone from the list before Unadvise.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnects this single helper.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Example: only this one subscription exists, so the count is 1
                                // and the connection point is released.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One helper per call.
                            break;
                        }
                        // Advance on a miss.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_GetDragDropFileName(ImageKit9Lib._IImageKitEvents_GetDragDropFileNameEventHandler handler)
        {
            // Same monitor as the rest of the subscription methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Finds the connection point if none is held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Separate helper for this drag-drop file name subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // A failing Advise keeps the helper out of the list.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for remove_GetDragDropFileName.
                sinkHelper.m_dwCookie = cookie;
                // Sets only this event's field on the helper.
                sinkHelper.m_GetDragDropFileNameDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_GetDragDropFileName(ImageKit9Lib._IImageKitEvents_GetDragDropFileNameEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Empty state: nothing to do.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Taken once, before the list shrinks.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only helpers from add_GetDragDropFileName can match here.
                        if (eventSinkHelper.m_GetDragDropFileNameDelegate != null && eventSinkHelper.m_GetDragDropFileNameDelegate.Equals(handler))
                        {
                            // List updated before Unadvise.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Cookie-based disconnect for this helper alone.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // With a count of 1 before removal the list is empty, so the
                                // connection point is released.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                // Cleared together with the list so both fields stay in step.
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Duplicates come off one per call.
                            break;
                        }
                        // Continue searching.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_ScrollDispImage(ImageKit9Lib._IImageKitEvents_ScrollDispImageEventHandler handler)
        {
            // Lock shared by all subscription methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init when no connection point is held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // One helper for this scroll-display-image subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Returns the cookie; throws leave nothing stored.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_ScrollDispImage to end this connection.
                sinkHelper.m_dwCookie = cookie;
                // The field remove_ScrollDispImage compares.
                sinkHelper.m_ScrollDispImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_ScrollDispImage(ImageKit9Lib._IImageKitEvents_ScrollDispImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list means no subscriptions, so the call returns.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Total count across all events.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Non-null check first, so helpers for other events are skipped.
                        if (eventSinkHelper.m_ScrollDispImageDelegate != null && eventSinkHelper.m_ScrollDispImageDelegate.Equals(handler))
                        {
                            // Unlisted, then disconnected.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Only this cookie's connection ends.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released only when the removed helper was the very last one.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stop after one removal.
                            break;
                        }
                        // Next helper.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseWheelUpImage(ImageKit9Lib._IImageKitEvents_MouseWheelUpImageEventHandler handler)
        {
            // Same instance monitor as every add and remove.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy lookup of the connection point.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one wheel-up subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects; a throw leaves the list unchanged.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Saved for the matching remove.
                sinkHelper.m_dwCookie = cookie;
                // Only the wheel-up field is set.
                sinkHelper.m_MouseWheelUpImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseWheelUpImage(ImageKit9Lib._IImageKitEvents_MouseWheelUpImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing subscribed: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count before removal.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Delegate equality by target and method.
                        if (eventSinkHelper.m_MouseWheelUpImageDelegate != null && eventSinkHelper.m_MouseWheelUpImageDelegate.Equals(handler))
                        {
                            // The list entry goes first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then the connection by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Count 1 means the list is now empty across all events.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One match per call.
                            break;
                        }
                        // Advance on a miss.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseWheelDownImage(ImageKit9Lib._IImageKitEvents_MouseWheelDownImageEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init if the connection point is not held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one wheel-down subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects and returns the cookie.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_MouseWheelDownImage.
                sinkHelper.m_dwCookie = cookie;
                // Only the wheel-down field is set.
                sinkHelper.m_MouseWheelDownImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the monitor.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseWheelDownImage(ImageKit9Lib._IImageKitEvents_MouseWheelDownImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list: return without effect.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Read once before removing.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only helpers from add_MouseWheelDownImage qualify.
                        if (eventSinkHelper.m_MouseWheelDownImageDelegate != null && eventSinkHelper.m_MouseWheelDownImageDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Example: wheel-up and wheel-down handlers both subscribed;
                                // removing wheel-down sees 2 and keeps the connection point.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // First match only.
                            break;
                        }
                        // Next index.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseDownSelectLayerImage(ImageKit9Lib._IImageKitEvents_MouseDownSelectLayerImageEventHandler handler)
        {
            // Same lock as the other subscription methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Connection point found on demand.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // New helper for this select-layer mouse-down subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, nothing is stored.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Cookie kept for Unadvise.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set on the helper.
                sinkHelper.m_MouseDownSelectLayerImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseDownSelectLayerImage(ImageKit9Lib._IImageKitEvents_MouseDownSelectLayerImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Return if nothing is subscribed.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count of all helpers, taken once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Skips helpers whose select-layer mouse-down field is null.
                        if (eventSinkHelper.m_MouseDownSelectLayerImageDelegate != null && eventSinkHelper.m_MouseDownSelectLayerImageDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then Unadvise with this helper's cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Release only after the last helper of any event.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One removal per call.
                            break;
                        }
                        // Miss: next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseUpSelectLayerImage(ImageKit9Lib._IImageKitEvents_MouseUpSelectLayerImageEventHandler handler)
        {
            // Monitor shared with all add and remove methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init when no connection point is held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one select-layer mouse-up subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects before the delegate is stored.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // remove_MouseUpSelectLayerImage needs this cookie.
                sinkHelper.m_dwCookie = cookie;
                // The field matched on removal.
                sinkHelper.m_MouseUpSelectLayerImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseUpSelectLayerImage(ImageKit9Lib._IImageKitEvents_MouseUpSelectLayerImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing to do without a list.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Snapshot of the total count.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Compared only on helpers that carry this event's delegate.
                        if (eventSinkHelper.m_MouseUpSelectLayerImageDelegate != null && eventSinkHelper.m_MouseUpSelectLayerImageDelegate.Equals(handler))
                        {
                            // Removed from the list first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by stored cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // 1 before removal means none remain, so the connection point
                                // goes.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Duplicates need further calls.
                            break;
                        }
                        // Keep searching.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseDownImage(ImageKit9Lib._IImageKitEvents_MouseDownImageEventHandler handler)
        {
            // Same instance monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // One helper per image mouse-down subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects; exceptions leave the list as it was.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for the matching remove.
                sinkHelper.m_dwCookie = cookie;
                // Only this event's field is set.
                sinkHelper.m_MouseDownImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseDownImage(ImageKit9Lib._IImageKitEvents_MouseDownImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Return when no helpers exist.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Total count taken before the change.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Equality by target and method.
                        if (eventSinkHelper.m_MouseDownImageDelegate != null && eventSinkHelper.m_MouseDownImageDelegate.Equals(handler))
                        {
                            // Unlisted before Unadvise.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Ends this helper's connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Connection point released when the list becomes empty.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stop after the first match.
                            break;
                        }
                        // Next helper.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseUpImage(ImageKit9Lib._IImageKitEvents_MouseUpImageEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init if no connection point is held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one image mouse-up subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect and get the cookie.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_MouseUpImage.
                sinkHelper.m_dwCookie = cookie;
                // Marks the helper for the image mouse-up event only.
                sinkHelper.m_MouseUpImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseUpImage(ImageKit9Lib._IImageKitEvents_MouseUpImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Empty state returns at once.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count of every event's helpers.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Helpers of other events fail the null check.
                        if (eventSinkHelper.m_MouseUpImageDelegate != null && eventSinkHelper.m_MouseUpImageDelegate.Equals(handler))
                        {
                            // List entry removed first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then the connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Count 1 before removal: last helper gone, connection point
                                // released.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MouseMoveImage(ImageKit9Lib._IImageKitEvents_MouseMoveImageEventHandler handler)
        {
            // Same lock as the other subscription methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy lookup if needed.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one image mouse-move subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // A throw leaves no helper listed.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Saved for Unadvise.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_MouseMoveImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MouseMoveImage(ImageKit9Lib._IImageKitEvents_MouseMoveImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing subscribed: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count taken once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Matches by delegate equality on this event's field.
                        if (eventSinkHelper.m_MouseMoveImageDelegate != null && eventSinkHelper.m_MouseMoveImageDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released only when no helper of any event remains.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // First match only.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_Progress(ImageKit9Lib._IImageKitEvents_ProgressEventHandler handler)
        {
            // Same instance monitor as every add and remove.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init if the connection point is absent.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // One helper per progress subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects; on failure the list is unchanged.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for remove_Progress.
                sinkHelper.m_dwCookie = cookie;
                // Only the progress field is set.
                sinkHelper.m_ProgressDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_Progress(ImageKit9Lib._IImageKitEvents_ProgressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list: no effect.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count read before removal.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only helpers from add_Progress can match.
                        if (eventSinkHelper.m_ProgressDelegate != null && eventSinkHelper.m_ProgressDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then Unadvise.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Example: a progress handler and a start-load handler; removing
                                // progress sees 2, so the connection point stays.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One removal per call.
                            break;
                        }
                        // Advance on a miss.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_StartLoad(ImageKit9Lib._IImageKitEvents_StartLoadEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one start-load subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect and receive the cookie.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_StartLoad.
                sinkHelper.m_dwCookie = cookie;
                // Only this event's field is set.
                sinkHelper.m_StartLoadDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_StartLoad(ImageKit9Lib._IImageKitEvents_StartLoadEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Return if nothing is subscribed.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Total count, taken once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Helpers without a start-load delegate are skipped.
                        if (eventSinkHelper.m_StartLoadDelegate != null && eventSinkHelper.m_StartLoadDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released when the list has become empty.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stop at the first match.
                            break;
                        }
                        // Next index.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_EndLoad(ImageKit9Lib._IImageKitEvents_EndLoadEventHandler handler)
        {
            // Same lock as all subscription methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init if needed.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one end-load subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Throws leave the list untouched.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Cookie for the matching remove.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_EndLoadDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_EndLoad(ImageKit9Lib._IImageKitEvents_EndLoadEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No helpers: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count before any change.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Equality by target and method.
                        if (eventSinkHelper.m_EndLoadDelegate != null && eventSinkHelper.m_EndLoadDelegate.Equals(handler))
                        {
                            // List entry first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then the connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Count 1 before removal means this was the last helper.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_StartSave(ImageKit9Lib._IImageKitEvents_StartSaveEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one start-save subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects before listing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_StartSave.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_StartSaveDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_StartSave(ImageKit9Lib._IImageKitEvents_StartSaveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Empty state returns.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Snapshot of the total count.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only add_StartSave helpers qualify.
                        if (eventSinkHelper.m_StartSaveDelegate != null && eventSinkHelper.m_StartSaveDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Cookie-based disconnect.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released once no helpers remain.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // First match only.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_EndSave(ImageKit9Lib._IImageKitEvents_EndSaveEventHandler handler)
        {
            // Same instance monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init when no connection point is held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one end-save subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // A failing Advise stores nothing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for Unadvise.
                sinkHelper.m_dwCookie = cookie;
                // Only the end-save field is set.
                sinkHelper.m_EndSaveDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_EndSave(ImageKit9Lib._IImageKitEvents_EndSaveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing subscribed: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count taken once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Matches on this event's field only.
                        if (eventSinkHelper.m_EndSaveDelegate != null && eventSinkHelper.m_EndSaveDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then the connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Count 1 before removal: the list is now empty, so the connection
                                // point is released.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_BeforeScan(ImageKit9Lib._IImageKitEvents_BeforeScanEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one before-scan subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect; a throw leaves no trace.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_BeforeScan.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_BeforeScanDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_BeforeScan(ImageKit9Lib._IImageKitEvents_BeforeScanEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Total count before removal.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Skips helpers with no before-scan delegate.
                        if (eventSinkHelper.m_BeforeScanDelegate != null && eventSinkHelper.m_BeforeScanDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Example: before-scan, scanning and after-scan handlers
                                // subscribed; removing before-scan sees 3 and keeps the connection
                                // point.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // First match only.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_Scanning(ImageKit9Lib._IImageKitEvents_ScanningEventHandler handler)
        {
            // Same lock as all subscription methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init if needed.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one scanning subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects and returns the cookie.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for remove_Scanning.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_ScanningDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_Scanning(ImageKit9Lib._IImageKitEvents_ScanningEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Return when empty.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count read once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Equality by target and method.
                        if (eventSinkHelper.m_ScanningDelegate != null && eventSinkHelper.m_ScanningDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then Unadvise.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released only when this was the last helper.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_AfterScan(ImageKit9Lib._IImageKitEvents_AfterScanEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one after-scan subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // A throw here lists nothing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_AfterScan.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_AfterScanDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_AfterScan(ImageKit9Lib._IImageKitEvents_AfterScanEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing subscribed: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Snapshot of the total count.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only helpers from add_AfterScan can match.
                        if (eventSinkHelper.m_AfterScanDelegate != null && eventSinkHelper.m_AfterScanDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // In the three-handler example, only the last of the three
                                // removals sees 1 and releases.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stop after one.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_StartRasterToVector(ImageKit9Lib._IImageKitEvents_StartRasterToVectorEventHandler handler)
        {
            // Same instance monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init when no connection point is held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one start raster-to-vector subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect before listing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for the matching remove.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_StartRasterToVectorDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_StartRasterToVector(ImageKit9Lib._IImageKitEvents_StartRasterToVectorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list: no effect.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count taken once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Helpers of other events fail the null check.
                        if (eventSinkHelper.m_StartRasterToVectorDelegate != null && eventSinkHelper.m_StartRasterToVectorDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then the connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Count 1 before removal: release the connection point.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // First match only.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_EndRasterToVector(ImageKit9Lib._IImageKitEvents_EndRasterToVectorEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one end raster-to-vector subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect and receive the cookie.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_EndRasterToVector.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_EndRasterToVectorDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_EndRasterToVector(ImageKit9Lib._IImageKitEvents_EndRasterToVectorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Return when empty.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Total count before removal.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Equality by target and method.
                        if (eventSinkHelper.m_EndRasterToVectorDelegate != null && eventSinkHelper.m_EndRasterToVectorDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released when the list has become empty.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_SelEditFunc(ImageKit9Lib._IImageKitEvents_SelEditFuncEventHandler handler)
        {
            // Same lock as all subscription methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init if needed.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one SelEditFunc subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // A failing Advise stores nothing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for Unadvise.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_SelEditFuncDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_SelEditFunc(ImageKit9Lib._IImageKitEvents_SelEditFuncEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing subscribed: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count read once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only add_SelEditFunc helpers qualify.
                        if (eventSinkHelper.m_SelEditFuncDelegate != null && eventSinkHelper.m_SelEditFuncDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then Unadvise.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released only after the last helper of any event.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stop at the first match.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_SelEditObj(ImageKit9Lib._IImageKitEvents_SelEditObjEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one SelEditObj subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects before the delegate is stored.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_SelEditObj.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_SelEditObjDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_SelEditObj(ImageKit9Lib._IImageKitEvents_SelEditObjEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Snapshot of the total count.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Matches on this event's field only.
                        if (eventSinkHelper.m_SelEditObjDelegate != null && eventSinkHelper.m_SelEditObjDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Example: SelEditFunc and SelEditObj each subscribed once;
                                // removing SelEditObj sees 2 and keeps the connection point.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_StartPopUpMenu(ImageKit9Lib._IImageKitEvents_StartPopUpMenuEventHandler handler)
        {
            // Same instance monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init when no connection point is held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one start pop-up menu subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect; a throw lists nothing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for the matching remove.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_StartPopUpMenuDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_StartPopUpMenu(ImageKit9Lib._IImageKitEvents_StartPopUpMenuEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Return when empty.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count taken once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Skips helpers without this event's delegate.
                        if (eventSinkHelper.m_StartPopUpMenuDelegate != null && eventSinkHelper.m_StartPopUpMenuDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then the connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Count 1 before removal: last helper gone, connection point
                                // released.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // First match only.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_EndPopUpMenu(ImageKit9Lib._IImageKitEvents_EndPopUpMenuEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one end pop-up menu subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect and receive the cookie.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_EndPopUpMenu.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_EndPopUpMenuDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_EndPopUpMenu(ImageKit9Lib._IImageKitEvents_EndPopUpMenuEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing subscribed: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Total count before removal.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Equality by target and method.
                        if (eventSinkHelper.m_EndPopUpMenuDelegate != null && eventSinkHelper.m_EndPopUpMenuDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released when the list becomes empty.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_EditToolBar(ImageKit9Lib._IImageKitEvents_EditToolBarEventHandler handler)
        {
            // Same lock as all subscription methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init if needed.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one EditToolBar subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // A failing Advise leaves the list unchanged.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for Unadvise.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_EditToolBarDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_EditToolBar(ImageKit9Lib._IImageKitEvents_EditToolBarEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list: no effect.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count read once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only add_EditToolBar helpers qualify.
                        if (eventSinkHelper.m_EditToolBarDelegate != null && eventSinkHelper.m_EditToolBarDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then Unadvise.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released only when no helper remains.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stop after one.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_PanWindow(ImageKit9Lib._IImageKitEvents_PanWindowEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one PanWindow subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects before listing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_PanWindow.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_PanWindowDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_PanWindow(ImageKit9Lib._IImageKitEvents_PanWindowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Return when empty.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Snapshot of the total count.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // PanWindow and ClickOnPanWindow use separate fields, so a handler for one
                        // never removes the other.
                        if (eventSinkHelper.m_PanWindowDelegate != null && eventSinkHelper.m_PanWindowDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Count 1 before removal: release the connection point.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // First match only.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_ClickOnPanWindow(ImageKit9Lib._IImageKitEvents_ClickOnPanWindowEventHandler handler)
        {
            // Same instance monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init when no connection point is held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one ClickOnPanWindow subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect; a throw stores nothing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for the matching remove.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_ClickOnPanWindowDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_ClickOnPanWindow(ImageKit9Lib._IImageKitEvents_ClickOnPanWindowEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing subscribed: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count taken once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Equality by target and method on this event's field.
                        if (eventSinkHelper.m_ClickOnPanWindowDelegate != null && eventSinkHelper.m_ClickOnPanWindowDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then the connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released once the list is empty.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MagnifierMouseDown(ImageKit9Lib._IImageKitEvents_MagnifierMouseDownEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one magnifier mouse-down subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect and receive the cookie.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_MagnifierMouseDown.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_MagnifierMouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MagnifierMouseDown(ImageKit9Lib._IImageKitEvents_MagnifierMouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Total count before removal.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Magnifier mouse-down has its own field, separate from the plain and
                        // image mouse-down fields.
                        if (eventSinkHelper.m_MagnifierMouseDownDelegate != null && eventSinkHelper.m_MagnifierMouseDownDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Example: three magnifier handlers (down, move, up); only the
                                // third removal sees 1 and releases.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stop at the first match.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MagnifierMouseMove(ImageKit9Lib._IImageKitEvents_MagnifierMouseMoveEventHandler handler)
        {
            // Same lock as all subscription methods.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init if needed.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one magnifier mouse-move subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // A failing Advise lists nothing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for Unadvise.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_MagnifierMouseMoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MagnifierMouseMove(ImageKit9Lib._IImageKitEvents_MagnifierMouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Return when empty.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count read once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only add_MagnifierMouseMove helpers qualify.
                        if (eventSinkHelper.m_MagnifierMouseMoveDelegate != null && eventSinkHelper.m_MagnifierMouseMoveDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then Unadvise.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released only after the last helper.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_MagnifierMouseUp(ImageKit9Lib._IImageKitEvents_MagnifierMouseUpEventHandler handler)
        {
            // Takes the provider's monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one magnifier mouse-up subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connects before listing.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_MagnifierMouseUp.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_MagnifierMouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Finally releases the lock.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_MagnifierMouseUp(ImageKit9Lib._IImageKitEvents_MagnifierMouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing subscribed: return.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Snapshot of the total count.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Skips helpers without this event's delegate.
                        if (eventSinkHelper.m_MagnifierMouseUpDelegate != null && eventSinkHelper.m_MagnifierMouseUpDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Count 1 before removal: release the connection point.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // First match only.
                            break;
                        }
                        // Advance.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_StartVectorToRaster(ImageKit9Lib._IImageKitEvents_StartVectorToRasterEventHandler handler)
        {
            // Same instance monitor.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init when no connection point is held.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one start vector-to-raster subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect; a throw leaves no trace.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Kept for the matching remove.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_StartVectorToRasterDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Monitor released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_StartVectorToRaster(ImageKit9Lib._IImageKitEvents_StartVectorToRasterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list: no effect.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Count taken once.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Equality by target and method.
                        if (eventSinkHelper.m_StartVectorToRasterDelegate != null && eventSinkHelper.m_StartVectorToRasterDelegate.Equals(handler))
                        {
                            // List first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Then the connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released when the list has become empty.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // One per call.
                            break;
                        }
                        // Next.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Add a new sink to the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler"> the event handler </param>
        public void add_EndVectorToRaster(ImageKit9Lib._IImageKitEvents_EndVectorToRasterEventHandler handler)
        {
            // Takes the provider's monitor, like every other add and remove.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init when nothing is connected.
                if (this.m_ConnectionPoint == null)
                {
                    Init();
                }
                // Helper for one end vector-to-raster subscription.
                _IImageKitEvents_SinkHelper sinkHelper = new _IImageKitEvents_SinkHelper();
                int cookie = 0;
                // Connect and receive the cookie; on a throw nothing is stored.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // Used by remove_EndVectorToRaster.
                sinkHelper.m_dwCookie = cookie;
                // Only this field is set.
                sinkHelper.m_EndVectorToRasterDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Released in finally.
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Remove a sink from the collection of _IImageKitEvents interface sinks  
        /// </summary>
        /// <param name="handler">the event handler</param>
        public void remove_EndVectorToRaster(ImageKit9Lib._IImageKitEvents_EndVectorToRasterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Return when nothing is subscribed.
                if (this.m_aEventSinkHelpers != null)
                {
                    // Total count before removal.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    int helperIndex = 0;
                    if (0 < helperCount) do
                    {
                        _IImageKitEvents_SinkHelper eventSinkHelper = (_IImageKitEvents_SinkHelper)this.m_aEventSinkHelpers[helperIndex];
                        // Only add_EndVectorToRaster helpers can match.
                        if (eventSinkHelper.m_EndVectorToRasterDelegate != null && eventSinkHelper.m_EndVectorToRasterDelegate.Equals(handler))
                        {
                            // Unlisted first.
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // Disconnect by cookie.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            //if there isn't any sink available releace the connection point 
                            //object
                            if (helperCount == 1)
                            {
                                // Released only when this removal empties the list.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stop after one match.
                            break;
                        }
                        // Advance on a miss.
                        helperIndex++;
                    } while (helperIndex < helperCount);
                }
            }
            finally
            {
                // Finally releases the monitor on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Runs the type's finalization logic on demand and then tells the runtime not to run it
        /// again. It does not take the monitor that the add and remove methods use.
        /// </summary>
        public void Dispose()
        {
            // C# cannot call a finalizer directly, so Finalize is found by name through reflection
            // on the runtime type with the Instance and NonPublic flags and invoked on this
            // object. An exception from it arrives wrapped in TargetInvocationException, and the
            // next line is then skipped.
            GetType().GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Finalize has already run by this point, so suppressing finalization stops the
            // garbage collector from running it a second time for this object.
            GC.SuppressFinalize(this);
        }
    }
}
