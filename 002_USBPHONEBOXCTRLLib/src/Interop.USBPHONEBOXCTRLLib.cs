/*
 * Lets managed code call a USB phone-box COM control and receive its events. Outgoing calls go
 * through the _DUsbPhoneBoxCtrl dispinterface, which UsbPhoneBoxCtrlClass implements with extern
 * members that the runtime dispatches to the control by DispId. Events come back through a COM
 * connection point. Each time a handler is added, _DUsbPhoneBoxCtrlEvents_EventProvider creates a
 * new _DUsbPhoneBoxCtrlEvents_SinkHelper, advises it on the control's connection point for
 * _DUsbPhoneBoxCtrlEvents, and stores the handler in that sink. When the control raises an event,
 * every advised sink receives it and passes it on only if its own delegate for that event is set.
 * The provider opens the connection point on the first add, guards its sink list with a lock on
 * itself, and releases the connection point when the last sink is removed.
 */
namespace USBPHONEBOXCTRLLib
{
    /// <summary>
    /// Managed implementation of the control's event interface that the connection point calls back
    /// into. ClassInterface None means COM reaches it only through _DUsbPhoneBoxCtrlEvents, and
    /// FHidden keeps it out of type browsers.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _DUsbPhoneBoxCtrlEvents_SinkHelper : USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents
    {
        /// <summary>
        /// There is one delegate slot per event. Each add_ method in the provider fills exactly one
        /// of them on a fresh helper, so a given helper passes on one kind of event and its other
        /// slots stay null.
        /// </summary>
        public USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler m_OnComingCallDelegate;
        public USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler m_UsbPlugDelegate;
        public USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler m_UsbPhoneKeyPressDelegate;
        public USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler m_UsbPhoneEventDelegate;
        public USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler m_PhoneHandoffDelegate;
        public USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_RingEventHandler m_RingDelegate;
        /// <summary>
        /// Cookie returned by IConnectionPoint.Advise for this helper's connection. The remove_
        /// methods pass it to Unadvise, so it must stay unchanged while the helper is in the
        /// provider's list. It is 0 until Advise succeeds.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Called by the control for DispId 1 with the caller details. The control calls every
        /// advised helper for every event, so this method also runs on helpers that were created
        /// for other events.
        /// </summary>
        public void OnComingCall(int DeviceId, System.DateTime CallTime, string CallNumber, string CallName)
        {
            // Skips helpers whose slot is empty. Example: with one OnComingCall handler and one
            // Ring handler there are two helpers, and an incoming call reaches both, but only the
            // first has a non-null m_OnComingCallDelegate and invokes it.
            if (this.m_OnComingCallDelegate != null)
            {
                // Arguments are passed through unchanged. An exception thrown by the handler
                // propagates back out of this callback to the caller.
                this.m_OnComingCallDelegate(DeviceId, CallTime, CallNumber, CallName);
            }
        }
        
        /// <summary>
        /// DispId 2 callback. It forwards only when this helper was created by add_UsbPlug.
        /// </summary>
        public void UsbPlug(int DeviceId, short PhoneStatus)
        {
            if (this.m_UsbPlugDelegate != null)
            {
                this.m_UsbPlugDelegate(DeviceId, PhoneStatus);
            }
        }
        
        /// <summary>
        /// DispId 3 callback. It forwards the device id and the key code as the control sent them.
        /// </summary>
        public void UsbPhoneKeyPress(int DeviceId, short KeyCode)
        {
            if (this.m_UsbPhoneKeyPressDelegate != null)
            {
                this.m_UsbPhoneKeyPressDelegate(DeviceId, KeyCode);
            }
        }
        
        /// <summary>
        /// DispId 4 callback. It carries two integers that are passed to the handler without
        /// interpretation.
        /// </summary>
        public void UsbPhoneEvent(int DeviceId, int PhoneEventCode, int Param)
        {
            if (this.m_UsbPhoneEventDelegate != null)
            {
                this.m_UsbPhoneEventDelegate(DeviceId, PhoneEventCode, Param);
            }
        }
        
        /// <summary>
        /// DispId 5 callback with only a device id. It does nothing unless add_PhoneHandoff created
        /// this helper.
        /// </summary>
        public void PhoneHandoff(int DeviceId)
        {
            if (this.m_PhoneHandoffDelegate != null)
            {
                this.m_PhoneHandoffDelegate(DeviceId);
            }
        }
        
        /// <summary>
        /// DispId 6 callback. Like the others, it is silent on helpers whose ring slot is null.
        /// </summary>
        public void Ring(int DeviceId)
        {
            if (this.m_RingDelegate != null)
            {
                this.m_RingDelegate(DeviceId);
            }
        }
        
        /// <summary>
        /// Internal, so only this assembly creates helpers. Everything starts empty, and the
        /// provider sets the cookie and one delegate after Advise. Until then the null checks drop
        /// any event that arrives in between.
        /// </summary>
        internal _DUsbPhoneBoxCtrlEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnComingCallDelegate = null;
            this.m_UsbPlugDelegate = null;
            this.m_UsbPhoneKeyPressDelegate = null;
            this.m_UsbPhoneEventDelegate = null;
            this.m_PhoneHandoffDelegate = null;
            this.m_RingDelegate = null;
        }
    }
    
    internal sealed partial class _DUsbPhoneBoxCtrlEvents_EventProvider : USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Looks up the connection point for the event interface by its GUID and starts an empty
        /// sink list. Called only under the lock from an add_ method.
        /// </summary>
        private void Init()
        {
            // Filled by FindConnectionPoint through its out parameter. It stays null if that call
            // throws.
            System.Runtime.InteropServices.ComTypes.IConnectionPoint cp = null;
            // Takes the GUID from the Guid attribute on _DUsbPhoneBoxCtrlEvents. This is how the
            // container picks the event interface this provider sinks.
            System.Guid g = typeof(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents).GUID;
            // A failing result from the control surfaces as an exception before m_ConnectionPoint
            // is assigned. The add_ method that called Init then fails, and a later add tries Init
            // again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out cp);
            // Assigned only after the lookup succeeds, so a non-null m_ConnectionPoint always
            // means both fields have been set up.
            this.m_ConnectionPoint = cp;
            // Always a fresh empty list. Init runs only while m_ConnectionPoint is null, and the
            // remove_ methods null both fields together, so no live helpers are dropped here.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// The control object cast in the constructor. It is kept for the life of the provider so
        /// Init can run again after the last sink has been removed.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Every helper currently advised, whatever its event. It is null before the first add and
        /// after the last remove. The remove_ methods search it in insertion order.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Shared by all six events: one connection point serves every sink. A null value is the
        /// signal for the add_ methods to call Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Subscribes a handler by giving it its own advised sink. Adding the same handler twice
        /// creates two sinks, and it is then called twice per incoming call.
        /// </summary>
        public void add_OnComingCall(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler handler)
        {
            // Every add_ and remove_ method locks the same object, so Init, Advise and list edits
            // never interleave between threads.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Null on the first add, or after a remove emptied the list and released the
                // connection point.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = new USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper();
                int cookie = 0;
                // Registers the helper with the control. From this point the control calls it for
                // all six events. The returned cookie names this one connection.
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                // Cookie and handler are stored, and the helper is listed, only after Advise
                // returns. If Advise throws, the list is unchanged and the finally block still
                // releases the lock.
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnComingCallDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
            finally
            {
                // Runs on both success and exception, so a failed Init or Advise cannot leave the
                // provider locked.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes by finding the first helper whose OnComingCall delegate equals the handler,
        /// unlisting it and unadvising its cookie. A handler that was never added changes nothing.
        /// </summary>
        public void remove_OnComingCall(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Null when nothing is subscribed, so removing before any add is a no-op rather
                // than a NullReferenceException.
                if ((this.m_aEventSinkHelpers != null))
                {
                    int index = 0;
                    // Count taken before any removal. The loop breaks right after RemoveAt, so the
                    // shortened list is never indexed with this stale count.
                    int count = this.m_aEventSinkHelpers.Count;
                    while (index < count)
                    {
                        USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = ((USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        // Delegate.Equals compares target and method, so a new delegate for the
                        // same method on the same object matches the stored one. Only one
                        // duplicate is removed per call.
                        if (((eventSinkHelper.m_OnComingCallDelegate != null)
                                    && eventSinkHelper.m_OnComingCallDelegate.Equals(handler)))
                        {
                            // The helper leaves the list before Unadvise. If Unadvise throws, the
                            // helper stays unlisted and the finally block still unlocks.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            // Compares the count from before removal. Example: two handlers added,
                            // first removal sees count 2 and keeps the connection point, second
                            // sees count 1 and releases it.
                            if ((count <= 1))
                            {
                                // Frees the runtime's reference to the connection point. Nulling
                                // both fields then makes the next add run Init again for a fresh
                                // point and list.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stops after the first match, so each call removes at most one
                            // subscription.
                            break;
                        }
                        index = (index + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same flow as add_OnComingCall, but stores the handler in the helper's UsbPlug slot. The
        /// sink is still advised for every event.
        /// </summary>
        public void add_UsbPlug(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Opens the shared connection point if no sink of any event type exists yet.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = new USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper();
                int cookie = 0;
                // Each handler gets its own connection, so the control keeps one cookie per
                // subscribed handler.
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_UsbPlugDelegate = handler;
                // Listed only after the cookie and delegate are in place, so remove_ methods never
                // find a helper without a cookie.
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the UsbPlug slot only. A helper for another event has a null slot here and is
        /// skipped by the first test.
        /// </summary>
        public void remove_UsbPlug(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int index = 0;
                    int count = this.m_aEventSinkHelpers.Count;
                    // Walks the list by index until a match or the count taken before removal.
                    while (index < count)
                    {
                        USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = ((USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSinkHelper.m_UsbPlugDelegate != null)
                                    && eventSinkHelper.m_UsbPlugDelegate.Equals(handler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            // Releases the connection point only when this removal empties the
                            // list, whatever event types the earlier helpers served.
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a key-press handler through a new sink, in the same locked order: init if
        /// needed, Advise, store cookie and delegate, then list.
        /// </summary>
        public void add_UsbPhoneKeyPress(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = new USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper();
                int cookie = 0;
                // If the control refuses the connection, the exception leaves this helper
                // unreferenced and the list untouched.
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_UsbPhoneKeyPressDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first key-press subscription equal to the handler and unadvises its cookie.
        /// </summary>
        public void remove_UsbPhoneKeyPress(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int index = 0;
                    int count = this.m_aEventSinkHelpers.Count;
                    // A missing handler runs the loop to the end and leaves all state as it was.
                    while (index < count)
                    {
                        USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = ((USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSinkHelper.m_UsbPhoneKeyPressDelegate != null)
                                    && eventSinkHelper.m_UsbPhoneKeyPressDelegate.Equals(handler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            // When this was the only listed sink, the connection point is released
                            // and both fields reset so the next add starts over with Init.
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a phone-event handler. Like every add_, it holds the lock from init through
        /// listing.
        /// </summary>
        public void add_UsbPhoneEvent(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = new USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper();
                int cookie = 0;
                // Advise may call back into the control, and the lock is held during this call.
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_UsbPhoneEventDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one phone-event subscription. Subscriptions for other events share the list but
        /// never match here.
        /// </summary>
        public void remove_UsbPhoneEvent(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int index = 0;
                    int count = this.m_aEventSinkHelpers.Count;
                    while (index < count)
                    {
                        USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = ((USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSinkHelper.m_UsbPhoneEventDelegate != null)
                                    && eventSinkHelper.m_UsbPhoneEventDelegate.Equals(handler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            // Uses the cookie stored at add time, so this detaches only this
                            // helper's connection.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a handoff handler on its own sink. The delegate is stored after Advise, so an
        /// immediate callback sees a null slot and is ignored.
        /// </summary>
        public void add_PhoneHandoff(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = new USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_PhoneHandoffDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first handoff subscription equal to the handler. Equality follows
        /// Delegate.Equals as in the other remove_ methods.
        /// </summary>
        public void remove_PhoneHandoff(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int index = 0;
                    int count = this.m_aEventSinkHelpers.Count;
                    while (index < count)
                    {
                        USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = ((USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSinkHelper.m_PhoneHandoffDelegate != null)
                                    && eventSinkHelper.m_PhoneHandoffDelegate.Equals(handler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            // Count of 1 before removal means the list is now empty, so the shared
                            // connection point can be let go.
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a ring handler. This last add_ method follows the same order as the others,
        /// which the remove_ methods rely on through m_dwCookie.
        /// </summary>
        public void add_Ring(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_RingEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = new USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper();
                int cookie = 0;
                // The cookie from this Advise is what remove_Ring later hands to Unadvise.
                this.m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_RingDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one ring subscription and tears down the connection point if it was the last
        /// sink of any kind.
        /// </summary>
        public void remove_Ring(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_RingEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int index = 0;
                    int count = this.m_aEventSinkHelpers.Count;
                    while (index < count)
                    {
                        USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper = ((USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSinkHelper.m_RingDelegate != null)
                                    && eventSinkHelper.m_RingDelegate.Equals(handler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            // Unadvise runs while the lock is still held, so no add can re-advise
                            // on this point until teardown is done.
                            this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Casting the control object queries it for IConnectionPointContainer, and the cast throws
        /// InvalidCastException if the object does not support it. No connection point is opened
        /// until the first add.
        /// </summary>
        public _DUsbPhoneBoxCtrlEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Calls ReleaseEventSinks, then SuppressFinalize so the garbage collector skips any
        /// finalizer for this instance.
        /// </summary>
        public void Dispose()
        {
            this.ReleaseEventSinks();
            System.GC.SuppressFinalize(this);
        }
    }
    
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("91367A7C-5602-4747-8177-5FC4AE1FE3AC")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Reflection.DefaultMember("_EnableWatchDog")]
    public partial interface _DUsbPhoneBoxCtrl
    {
        /// <summary>
        /// Every member here is invoked through IDispatch by its DispId, so the ids, not the
        /// declaration order, bind each method to the control. The same ids are repeated on
        /// UsbPhoneBoxCtrlClass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(3)]
        short GetUsbPhoneHwVersion(int DeviceId);
        
        /// <summary>
        /// The control returns a BSTR, which is marshalled to a managed string. The parameter names
        /// statuCode and Language are kept as declared.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(4)]
        string GetStatusString(int statuCode, int Language);
        
        /// <summary>
        /// Takes only a device id and returns nothing, so no result is reported back through this
        /// call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(5)]
        void HandFreeOn(int DeviceId);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(6)]
        void HandFreeOff(int DeviceId);
        
        /// <summary>
        /// Timing is passed to the control as a 16-bit value, so managed callers must fit it into a
        /// short.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(7)]
        void SetDtmfTiming(int DeviceId, short Timing);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(8)]
        void PhoneRFunction(int DeviceId, short OffTiming);
        
        /// <summary>
        /// Returns a short straight from the control. The meaning of its values is defined by the
        /// control, not here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(9)]
        short GetPhoneStatus(int DeviceId);
        
        /// <summary>
        /// Takes a key code and a language, both as short, and returns a BSTR as a managed string.
        /// The key code has the same type as the one UsbPhoneKeyPress delivers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(10)]
        string GetKeyCodeString(short KeyCode, short Language);
        
        /// <summary>
        /// The number goes across as a BSTR together with a separate short length. Both are passed
        /// as given, with no check here that they agree.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(11)]
        void DialNumber(int DeviceId, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szDialNumber, short DialLength);
        
        /// <summary>
        /// Takes no device id and returns an int chosen by the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(12)]
        int GetCurrentSelDevice();
        
        /// <summary>
        /// Returns an int from the control. Nothing in this wrapper reads or checks that value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(13)]
        int SetCurSetDevice(int DeviceId);
        
        /// <summary>
        /// Both arguments are marshalled as IUnknown, so any COM-visible object can be passed. This
        /// path is separate from the connection-point events handled by the provider.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(14)]
        void SetCallBack([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object EventCallBackFunc, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object ComingcallCallBackFunc);
        
        /// <summary>
        /// -552 is the standard dispatch id for showing a control's about box.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(-552)]
        void AboutBox();
    }
    
    /// <summary>
    /// Outgoing event interface. Init looks up its connection point by this GUID, and the DispIds
    /// 1 to 6 are the ids the control uses to raise each event.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("9B26ED82-1786-44CE-A74D-EEF9D1A1DE99")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DUsbPhoneBoxCtrlEvents
    {
        /// <summary>
        /// DispId 1 event. The DateTime argument is marshalled as an automation DATE, and the two
        /// strings arrive as BSTRs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(1)]
        void OnComingCall(int DeviceId, System.DateTime CallTime, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string CallNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string CallName);
        
        /// <summary>
        /// DispId 2 event with a device id and a short status value, which the sink helper forwards
        /// as is.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(2)]
        void UsbPlug(int DeviceId, short PhoneStatus);
        
        /// <summary>
        /// DispId 3 event carrying a short key code for the device.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(3)]
        void UsbPhoneKeyPress(int DeviceId, short KeyCode);
        
        /// <summary>
        /// DispId 4 event with a device id and two ints passed through unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(4)]
        void UsbPhoneEvent(int DeviceId, int PhoneEventCode, int Param);
        
        /// <summary>
        /// DispId 5 event carrying only the device id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(5)]
        void PhoneHandoff(int DeviceId);
        
        /// <summary>
        /// DispId 6 event carrying only the device id. It is the last of the six ids the sink
        /// helper handles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(6)]
        void Ring(int DeviceId);
    }
    
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("9B5942A6-FE19-49F2-AFB3-97DB09FC20E6")]
    [System.Reflection.DefaultMember("_EnableWatchDog")]
    [System.Runtime.InteropServices.ComSourceInterfaces("USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    public partial class UsbPhoneBoxCtrlClass : USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrl, USBPHONEBOXCTRLLib.UsbPhoneBoxCtrl, USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_Event
    {
        /// <summary>
        /// The extern members have no managed body. InternalCall with Runtime code type makes the
        /// runtime forward each call to the COM object by the DispId given.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(3)]
        public virtual extern short GetUsbPhoneHwVersion(int DeviceId);
        
        /// <summary>
        /// The BSTR return becomes a managed string, as on the interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(4)]
        public virtual extern string GetStatusString(int statuCode, int Language);
        
        /// <summary>
        /// DispId 5 matches the interface member, so calls through either the class or
        /// _DUsbPhoneBoxCtrl reach the same control method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(5)]
        public virtual extern void HandFreeOn(int DeviceId);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(6)]
        public virtual extern void HandFreeOff(int DeviceId);
        
        /// <summary>
        /// The short Timing value is forwarded unchanged under DispId 7.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(7)]
        public virtual extern void SetDtmfTiming(int DeviceId, short Timing);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(8)]
        public virtual extern void PhoneRFunction(int DeviceId, short OffTiming);
        
        /// <summary>
        /// Returns the control's short value directly, with no translation in this class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(9)]
        public virtual extern short GetPhoneStatus(int DeviceId);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(10)]
        public virtual extern string GetKeyCodeString(short KeyCode, short Language);
        
        /// <summary>
        /// Forwards the BSTR and the short length under DispId 11, matching the interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(11)]
        public virtual extern void DialNumber(int DeviceId, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szDialNumber, short DialLength);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(12)]
        public virtual extern int GetCurrentSelDevice();
        
        /// <summary>
        /// Returns the control's int for DispId 13 to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(13)]
        public virtual extern int SetCurSetDevice(int DeviceId);
        
        /// <summary>
        /// Both callback objects are marshalled as IUnknown before being handed to the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(14)]
        public virtual extern void SetCallBack([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object EventCallBackFunc, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object ComingcallCallBackFunc);
        
        /// <summary>
        /// Uses the standard about-box dispatch id, the same as the interface declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(-552)]
        public virtual extern void AboutBox();
    }
    
    /// <summary>
    /// ComVisible false keeps these delegates out of COM. Their parameter lists match the event
    /// methods, so sink helpers can forward arguments without conversion.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler(int DeviceId, System.DateTime CallTime, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string CallNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string CallName);
    /// <summary>
    /// Handler type for UsbPlug, held in the helper's m_UsbPlugDelegate slot.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler(int DeviceId, short PhoneStatus);
    /// <summary>
    /// Handler type for UsbPhoneKeyPress, taking the device id and a short key code.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler(int DeviceId, short KeyCode);
    /// <summary>
    /// Handler type for UsbPhoneEvent, receiving both integer arguments unchanged.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler(int DeviceId, int PhoneEventCode, int Param);
    /// <summary>
    /// Handler type for PhoneHandoff, which has only the device id.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler(int DeviceId);
    /// <summary>
    /// Handler type for Ring. The remove_Ring search compares against this delegate type.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DUsbPhoneBoxCtrlEvents_RingEventHandler(int DeviceId);
}
