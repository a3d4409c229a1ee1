/*
 * Connects .NET event handlers to a COM control's outgoing event interface through the
 * connection-point protocol, and declares the control's own interface for direct calls.
 * Subscribing through IActiveFormXEvents_Event enters an add method on the provider, which looks
 * up the connection point on first use, advises a fresh sink helper and records that helper, with
 * its cookie, in a list shared by all nine events. When the control raises an event, it calls the
 * matching method on every advised sink, and each sink invokes its delegate only if that one field
 * was set. A remove call finds the first sink holding an equal delegate for that event and
 * unadvises it by its cookie; when the list empties, the connection point is released, so the next
 * add looks it up again. All add and remove calls on one provider serialize on a lock held on the
 * provider itself.
 */
namespace VBOLock
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <summary>
    /// Each instance forwards COM callbacks to at most one .NET delegate. With no class interface,
    /// COM reaches this object only through IActiveFormXEvents. The hidden flag keeps it out of
    /// type library listings.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IActiveFormXEvents_SinkHelper : IActiveFormXEvents
    {
        
        /// <summary>
        /// On any instance, the matching add method sets at most one of these nine fields; the rest
        /// stay null.
        /// </summary>
        public IActiveFormXEvents_OnRegisteredEventHandler m_OnRegisteredDelegate;
        
        /// <summary>
        /// Set only by add_OnMaxtimes in the shown code, read by OnMaxtimes, and compared by
        /// remove_OnMaxtimes when it searches for a sink to detach.
        /// </summary>
        public IActiveFormXEvents_OnMaxtimesEventHandler m_OnMaxtimesDelegate;
        
        /// <summary>
        /// Set only by add_OnIllegal in the shown code; OnIllegal invokes it, and remove_OnIllegal
        /// matches against it.
        /// </summary>
        public IActiveFormXEvents_OnIllegalEventHandler m_OnIllegalDelegate;
        
        /// <summary>
        /// Set only by add_OnExpired in the shown code; OnExpired invokes it, and remove_OnExpired
        /// matches against it.
        /// </summary>
        public IActiveFormXEvents_OnExpiredEventHandler m_OnExpiredDelegate;
        
        /// <summary>
        /// Set only by add_OnMissing in the shown code; OnMissing invokes it, and remove_OnMissing
        /// matches against it.
        /// </summary>
        public IActiveFormXEvents_OnMissingEventHandler m_OnMissingDelegate;
        
        /// <summary>
        /// Set only by add_OnRunning in the shown code; OnRunning invokes it, and remove_OnRunning
        /// matches against it.
        /// </summary>
        public IActiveFormXEvents_OnRunningEventHandler m_OnRunningDelegate;
        
        /// <summary>
        /// Set only by add_OnBackDate in the shown code; OnBackDate invokes it, and
        /// remove_OnBackDate matches against it.
        /// </summary>
        public IActiveFormXEvents_OnBackDateEventHandler m_OnBackDateDelegate;
        
        /// <summary>
        /// Set only by add_OnVerified in the shown code; OnVerified invokes it, and
        /// remove_OnVerified matches against it.
        /// </summary>
        public IActiveFormXEvents_OnVerifiedEventHandler m_OnVerifiedDelegate;
        
        /// <summary>
        /// Set only by add_OnCancel in the shown code; OnCancel invokes it, and remove_OnCancel
        /// matches against it.
        /// </summary>
        public IActiveFormXEvents_OnCancelEventHandler m_OnCancelDelegate;
        
        /// <summary>
        /// This is the cookie returned by Advise, which remove passes back to Unadvise. It is zero
        /// until the sink is advised.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The control calls this through IActiveFormXEvents. With no delegate set it returns
        /// without doing anything, which is the normal case for eight of the nine methods on any
        /// given sink.
        /// </summary>
        public void OnRegistered()
        {
            // The field is public, but in the shown code it is written only by add_OnRegistered,
            // once, just after Advise; the null test covers every sink created for another event.
            if ((this.m_OnRegisteredDelegate != null))
            {
                // The handler runs synchronously inside the COM callback. An exception it throws
                // leaves this method, and COM interop turns it into a failure HRESULT for the
                // calling control instead of passing it on to other sinks.
                this.m_OnRegisteredDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Forwards the same way as OnRegistered. Only a sink created by add_OnMaxtimes has a
        /// non-null field here, so with three OnMaxtimes subscribers the control's one call reaches
        /// three sinks and invokes three handlers, in whatever order the control walks its sinks.
        /// </summary>
        public void OnMaxtimes()
        {
            if ((this.m_OnMaxtimesDelegate != null))
            {
                this.m_OnMaxtimesDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Forwards the same way; only a sink made by add_OnIllegal reacts, and every other sink
        /// the control calls for this event returns at once.
        /// </summary>
        public void OnIllegal()
        {
            if ((this.m_OnIllegalDelegate != null))
            {
                this.m_OnIllegalDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Forwards the same way; only a sink made by add_OnExpired reacts.
        /// </summary>
        public void OnExpired()
        {
            if ((this.m_OnExpiredDelegate != null))
            {
                this.m_OnExpiredDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Forwards the same way; only a sink made by add_OnMissing reacts.
        /// </summary>
        public void OnMissing()
        {
            if ((this.m_OnMissingDelegate != null))
            {
                this.m_OnMissingDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Forwards the same way; only a sink made by add_OnRunning reacts.
        /// </summary>
        public void OnRunning()
        {
            if ((this.m_OnRunningDelegate != null))
            {
                this.m_OnRunningDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Forwards the same way; only a sink made by add_OnBackDate reacts.
        /// </summary>
        public void OnBackDate()
        {
            if ((this.m_OnBackDateDelegate != null))
            {
                this.m_OnBackDateDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Forwards the same way; only a sink made by add_OnVerified reacts.
        /// </summary>
        public void OnVerified()
        {
            if ((this.m_OnVerifiedDelegate != null))
            {
                this.m_OnVerifiedDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Forwards the same way; only a sink made by add_OnCancel reacts.
        /// </summary>
        public void OnCancel()
        {
            if ((this.m_OnCancelDelegate != null))
            {
                this.m_OnCancelDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Internal, so only this assembly creates sinks. Every sink starts unadvised and with no
        /// handler.
        /// </summary>
        internal IActiveFormXEvents_SinkHelper()
        {
            // These assignments repeat the defaults the runtime already gives new fields. The add
            // methods then fill in the cookie and exactly one delegate field.
            this.m_dwCookie = 0;
            this.m_OnRegisteredDelegate = null;
            this.m_OnMaxtimesDelegate = null;
            this.m_OnIllegalDelegate = null;
            this.m_OnExpiredDelegate = null;
            this.m_OnMissingDelegate = null;
            this.m_OnRunningDelegate = null;
            this.m_OnBackDateDelegate = null;
            this.m_OnVerifiedDelegate = null;
            this.m_OnCancelDelegate = null;
        }
    }
    
    internal sealed partial class IActiveFormXEvents_EventProvider : IActiveFormXEvents_Event, IDisposable
    {
        
        /// <summary>
        /// Held from construction and used only by Init.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// One helper per added handler, across all nine events, kept in subscription order. Null
        /// until the first add and again after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Shared by all nine events. Null means it has not been looked up yet, or was released
        /// when the last handler was removed.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Finds the connection point on the container stored by the constructor, using the 16-byte
        /// interface ID built below, and starts an empty helper list. Both fields are written only
        /// after FindConnectionPoint returns, so an add method that sees a non-null connection
        /// point also sees a usable list.
        /// </summary>
        private void Init()
        {
            // Stays null if FindConnectionPoint throws; the field is written only after the call
            // returns normally.
            IConnectionPoint pConnectionPoint = null;
            // This is the interface ID passed to FindConnectionPoint, which takes it by ref. The
            // Guid(byte[]) constructor requires exactly 16 bytes.
            System.Guid iIDConnectionPoint = new System.Guid(new System.Byte[] {
                        144,
                        16,
                        201,
                        37,
                        19,
                        22,
                        211,
                        17,
                        170,
                        60,
                        0,
                        224,
                        41,
                        30,
                        77,
                        79});
            // A failed lookup surfaces as an exception through interop. m_ConnectionPoint then
            // stays null and no list is created, so the next add runs Init again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDConnectionPoint, out pConnectionPoint);
            // The cast is to the type the local already has. This is the point at which the field
            // becomes non-null, the state every add method tests before skipping Init.
            this.m_ConnectionPoint = ((IConnectionPoint)(pConnectionPoint));
            // Init is called only while m_ConnectionPoint is null, and in the shown code the list
            // is also null then. Replacing the list here therefore drops no live helper.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Subscribes one handler to OnRegistered by advising a new sink on the shared connection
        /// point. Adding the same handler twice gives two sinks, two cookies and two invocations
        /// per event. A null handler still gets an advised sink; that sink forwards nothing, and no
        /// remove call matches it, because every remove skips null fields.
        /// </summary>
        public void add_OnRegistered(IActiveFormXEvents_OnRegisteredEventHandler handler)
        {
            // Monitor.Enter sets this to true only once the lock is held, so an exception raised
            // before acquisition leaves it false and the finally block skips Exit.
            bool lockTaken = false;
            // The try starts before Enter, so the finally block covers every exit from the method
            // once the lock is held.
            try
            {
                // All nine add and remove pairs lock the same object because they share one
                // connection point and one helper list. lockTaken makes the finally block release
                // only a lock that was actually taken.
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // The connection point is looked up lazily. This happens on the first add, and
                // again after the last remove has released it.
                if ((this.m_ConnectionPoint == null))
                {
                    // If Init throws, the exception leaves this method before any sink is created,
                    // and the finally block still releases the lock.
                    this.Init();
                }
                // Each handler gets its own sink and its own Advise, so the control calls every
                // sink for every event. A sink forwards only the one event whose delegate field is
                // set here.
                IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = new IActiveFormXEvents_SinkHelper();
                // Overwritten by Advise when Advise succeeds; the starting zero is the same value
                // an unadvised sink carries.
                int pdwCookie = 0;
                // Advise runs before the delegate is stored. A callback arriving in between
                // reaches a sink whose fields are all null, and its null check ignores it. If
                // Advise throws, the helper is never added to the list, and the finally block
                // still releases the lock.
                this.m_ConnectionPoint.Advise(iActiveFormXEvents_SinkHelper, out pdwCookie);
                // The cookie is kept on the sink itself. That is how a later remove, which finds
                // the sink by its delegate, gets the value it must pass to Unadvise.
                iActiveFormXEvents_SinkHelper.m_dwCookie = pdwCookie;
                // Setting only this field ties the sink to OnRegistered: its OnRegistered method
                // will invoke handler, and its other eight methods will return without doing
                // anything.
                iActiveFormXEvents_SinkHelper.m_OnRegisteredDelegate = handler;
                // Appended only after Advise succeeds, so every listed helper carries a cookie
                // from a real Advise. Remove methods scan from index 0, so the oldest matching
                // subscription is detached first.
                this.m_aEventSinkHelpers.Add(iActiveFormXEvents_SinkHelper);
            }
            finally
            {
                // Exit runs only when Enter reported success; Monitor.Exit on a lock the thread
                // does not hold would throw SynchronizationLockException.
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Detaches one earlier subscription of this handler; if it was the last subscription, the
        /// connection point is released.
        /// </summary>
        public void remove_OnRegistered(IActiveFormXEvents_OnRegisteredEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // The list is null before the first add and after the last remove. Removing a
                // handler in either state does nothing.
                if ((this.m_aEventSinkHelpers != null))
                {
                    // Read once before the loop. Both the loop bound and the last-subscriber test
                    // below use this snapshot, not the live Count.
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    // A non-null but empty list is possible, for example when Init ran and Advise
                    // then threw. This test keeps the do-while from indexing into it.
                    if ((0 < count))
                    {
                        // A do-while runs its body before testing, so it is used only after the
                        // check above has shown count is at least 1.
                        do
                        {
                            // In the shown code the list receives only sink helpers, so this cast
                            // succeeds.
                            IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = ((IActiveFormXEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Delegate equality compares target and method, so a different
                            // delegate instance wrapping the same method on the same object still
                            // matches. Each call removes at most the first matching helper, so a
                            // handler added twice needs two removes. If nothing matches, the call
                            // changes nothing.
                            if (((iActiveFormXEvents_SinkHelper.m_OnRegisteredDelegate != null) 
                                        && iActiveFormXEvents_SinkHelper.m_OnRegisteredDelegate.Equals(handler)))
                            {
                                // Worked example: with helpers [A, B, C] and B matching at index
                                // 1, RemoveAt leaves [A, C], Unadvise is called with B's cookie,
                                // count was 3 so the connection point is kept, and the loop exits
                                // at the break.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // Each helper holds the cookie from its own Advise, so Unadvise
                                // detaches only this handler's sink and leaves the other
                                // subscriptions on the shared connection point running.
                                this.m_ConnectionPoint.Unadvise(iActiveFormXEvents_SinkHelper.m_dwCookie);
                                // count was read before RemoveAt, so count <= 1 means the list is
                                // now empty. The connection point is then released and both fields
                                // go back to null. The next add finds m_ConnectionPoint null,
                                // calls Init again, looks the connection point up anew and starts
                                // a fresh list.
                                if ((count <= 1))
                                {
                                    // ReleaseComObject decrements the reference count of the
                                    // runtime callable wrapper. After this call the wrapper must
                                    // not be used, which is why the field is cleared next.
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    // Both fields return to null together, the same pair Init sets
                                    // together, so the add and remove null tests stay consistent.
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                // Leaving at once also keeps the loop off the shortened list,
                                // since count still holds the old length.
                                break;
                            }
                            // Reached only when the helper at index did not match. If all count
                            // entries fail to match, the loop ends and the list and connection
                            // point are left as they were.
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Follows the same scheme as add_OnRegistered, but only the OnMaxtimes field is set on the
        /// new sink.
        /// </summary>
        public void add_OnMaxtimes(IActiveFormXEvents_OnMaxtimesEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // This runs on the first subscription to any of the nine events, or on the first
                // after the list emptied; the connection point is shared, not looked up per event.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = new IActiveFormXEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(iActiveFormXEvents_SinkHelper, out pdwCookie);
                iActiveFormXEvents_SinkHelper.m_dwCookie = pdwCookie;
                // Only this field is filled, so this sink answers OnMaxtimes callbacks and ignores
                // the other eight.
                iActiveFormXEvents_SinkHelper.m_OnMaxtimesDelegate = handler;
                this.m_aEventSinkHelpers.Add(iActiveFormXEvents_SinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Matches only on the OnMaxtimes field, so a sink added for another event is never removed
        /// here, even if it holds the same delegate.
        /// </summary>
        public void remove_OnMaxtimes(IActiveFormXEvents_OnMaxtimesEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = ((IActiveFormXEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // A sink made for another event has this field null and is skipped,
                            // even if it sits earlier in the list or holds the same delegate
                            // instance in its own field.
                            if (((iActiveFormXEvents_SinkHelper.m_OnMaxtimesDelegate != null) 
                                        && iActiveFormXEvents_SinkHelper.m_OnMaxtimesDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(iActiveFormXEvents_SinkHelper.m_dwCookie);
                                // count is the length before this removal, counting sinks of every
                                // event. Worked example: one OnRegistered sink and one OnMaxtimes
                                // sink give count 2, so removing the OnMaxtimes handler leaves the
                                // connection point alive for the other sink.
                                if ((count <= 1))
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Follows the same scheme, with only the OnIllegal field set.
        /// </summary>
        public void add_OnIllegal(IActiveFormXEvents_OnIllegalEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // Same lazy lookup as the other add methods; the first add for any event pays the
                // cost of FindConnectionPoint.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = new IActiveFormXEvents_SinkHelper();
                int pdwCookie = 0;
                // If Advise fails, the sink is not recorded, and no OnIllegal field is ever set on
                // it.
                this.m_ConnectionPoint.Advise(iActiveFormXEvents_SinkHelper, out pdwCookie);
                iActiveFormXEvents_SinkHelper.m_dwCookie = pdwCookie;
                // After this line, an OnIllegal callback to this sink invokes handler.
                iActiveFormXEvents_SinkHelper.m_OnIllegalDelegate = handler;
                this.m_aEventSinkHelpers.Add(iActiveFormXEvents_SinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Removes the first sink whose OnIllegal field equals handler, calls Unadvise with that
        /// sink's cookie, and releases the connection point if that sink was the only one left of
        /// any event. It does nothing if no subscription matches or nothing was ever added.
        /// </summary>
        public void remove_OnIllegal(IActiveFormXEvents_OnIllegalEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = ((IActiveFormXEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Uses the handler's Equals, so a separately created delegate for the
                            // same method and target still finds the earlier subscription.
                            if (((iActiveFormXEvents_SinkHelper.m_OnIllegalDelegate != null) 
                                        && iActiveFormXEvents_SinkHelper.m_OnIllegalDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(iActiveFormXEvents_SinkHelper.m_dwCookie);
                                // Worked example: with a single OnIllegal sink in the list, count
                                // is 1, so after the removal the connection point is released and
                                // both fields become null.
                                if ((count <= 1))
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Follows the same scheme, with only the OnExpired field set.
        /// </summary>
        public void add_OnExpired(IActiveFormXEvents_OnExpiredEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // Same lazy lookup; a previous remove that emptied the list forces a fresh
                // FindConnectionPoint here.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = new IActiveFormXEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(iActiveFormXEvents_SinkHelper, out pdwCookie);
                iActiveFormXEvents_SinkHelper.m_dwCookie = pdwCookie;
                // After this line, an OnExpired callback to this sink invokes handler.
                iActiveFormXEvents_SinkHelper.m_OnExpiredDelegate = handler;
                this.m_aEventSinkHelpers.Add(iActiveFormXEvents_SinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Removes the first sink whose OnExpired field equals handler and unadvises it. If handler
        /// was added twice, the second sink stays advised and keeps receiving callbacks.
        /// </summary>
        public void remove_OnExpired(IActiveFormXEvents_OnExpiredEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = ((IActiveFormXEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // The non-null test runs first, so sinks made for other events never
                            // reach Equals here.
                            if (((iActiveFormXEvents_SinkHelper.m_OnExpiredDelegate != null) 
                                        && iActiveFormXEvents_SinkHelper.m_OnExpiredDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(iActiveFormXEvents_SinkHelper.m_dwCookie);
                                // Releases the shared point only when this removal emptied the
                                // list, even if other event types never had handlers.
                                if ((count <= 1))
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Follows the same scheme, with only the OnMissing field set.
        /// </summary>
        public void add_OnMissing(IActiveFormXEvents_OnMissingEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // Same lazy lookup; after this line m_ConnectionPoint and the list are both
                // non-null.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = new IActiveFormXEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(iActiveFormXEvents_SinkHelper, out pdwCookie);
                iActiveFormXEvents_SinkHelper.m_dwCookie = pdwCookie;
                // After this line, an OnMissing callback to this sink invokes handler.
                iActiveFormXEvents_SinkHelper.m_OnMissingDelegate = handler;
                this.m_aEventSinkHelpers.Add(iActiveFormXEvents_SinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Removes the first sink whose OnMissing field equals handler and unadvises it, releasing
        /// the connection point if it was the last sink of any kind.
        /// </summary>
        public void remove_OnMissing(IActiveFormXEvents_OnMissingEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = ((IActiveFormXEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Matches on this field alone; a sink made by add_OnExpired with the
                            // same delegate is never detached here.
                            if (((iActiveFormXEvents_SinkHelper.m_OnMissingDelegate != null) 
                                        && iActiveFormXEvents_SinkHelper.m_OnMissingDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(iActiveFormXEvents_SinkHelper.m_dwCookie);
                                // Worked example: with sinks for OnMissing, OnRunning and
                                // OnCancel, count is 3, so removing OnMissing keeps the point for
                                // the other two.
                                if ((count <= 1))
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Follows the same scheme, with only the OnRunning field set.
        /// </summary>
        public void add_OnRunning(IActiveFormXEvents_OnRunningEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // Same lazy lookup under the shared lock, so two threads adding at once cannot
                // both run Init.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = new IActiveFormXEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(iActiveFormXEvents_SinkHelper, out pdwCookie);
                iActiveFormXEvents_SinkHelper.m_dwCookie = pdwCookie;
                // After this line, an OnRunning callback to this sink invokes handler.
                iActiveFormXEvents_SinkHelper.m_OnRunningDelegate = handler;
                this.m_aEventSinkHelpers.Add(iActiveFormXEvents_SinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Removes the first sink whose OnRunning field equals handler and unadvises it. Removing a
        /// handler that was never added leaves everything unchanged.
        /// </summary>
        public void remove_OnRunning(IActiveFormXEvents_OnRunningEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = ((IActiveFormXEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Delegate equality compares target and method, so the delegate passed
                            // here need not be the instance that was added.
                            if (((iActiveFormXEvents_SinkHelper.m_OnRunningDelegate != null) 
                                        && iActiveFormXEvents_SinkHelper.m_OnRunningDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(iActiveFormXEvents_SinkHelper.m_dwCookie);
                                // Releases the shared point only when this removal emptied the
                                // list of all sinks.
                                if ((count <= 1))
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Follows the same scheme, with only the OnBackDate field set.
        /// </summary>
        public void add_OnBackDate(IActiveFormXEvents_OnBackDateEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // Same lazy lookup under the shared lock.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = new IActiveFormXEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(iActiveFormXEvents_SinkHelper, out pdwCookie);
                iActiveFormXEvents_SinkHelper.m_dwCookie = pdwCookie;
                // After this line, an OnBackDate callback to this sink invokes handler.
                iActiveFormXEvents_SinkHelper.m_OnBackDateDelegate = handler;
                this.m_aEventSinkHelpers.Add(iActiveFormXEvents_SinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Removes the first sink whose OnBackDate field equals handler and unadvises it, with the
        /// same last-sink release as the other remove methods.
        /// </summary>
        public void remove_OnBackDate(IActiveFormXEvents_OnBackDateEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = ((IActiveFormXEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Matches on this field alone, skipping sinks made for the other eight
                            // events.
                            if (((iActiveFormXEvents_SinkHelper.m_OnBackDateDelegate != null) 
                                        && iActiveFormXEvents_SinkHelper.m_OnBackDateDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(iActiveFormXEvents_SinkHelper.m_dwCookie);
                                // Releases the shared point only when this removal emptied the
                                // list.
                                if ((count <= 1))
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Follows the same scheme, with only the OnVerified field set.
        /// </summary>
        public void add_OnVerified(IActiveFormXEvents_OnVerifiedEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // Same lazy lookup under the shared lock.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = new IActiveFormXEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(iActiveFormXEvents_SinkHelper, out pdwCookie);
                iActiveFormXEvents_SinkHelper.m_dwCookie = pdwCookie;
                // After this line, an OnVerified callback to this sink invokes handler.
                iActiveFormXEvents_SinkHelper.m_OnVerifiedDelegate = handler;
                this.m_aEventSinkHelpers.Add(iActiveFormXEvents_SinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Removes the first sink whose OnVerified field equals handler and unadvises it, with the
        /// same last-sink release as the other remove methods.
        /// </summary>
        public void remove_OnVerified(IActiveFormXEvents_OnVerifiedEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = ((IActiveFormXEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Matches on this field alone, skipping sinks made for the other eight
                            // events.
                            if (((iActiveFormXEvents_SinkHelper.m_OnVerifiedDelegate != null) 
                                        && iActiveFormXEvents_SinkHelper.m_OnVerifiedDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(iActiveFormXEvents_SinkHelper.m_dwCookie);
                                // Releases the shared point only when this removal emptied the
                                // list.
                                if ((count <= 1))
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Follows the same scheme, with only the OnCancel field set.
        /// </summary>
        public void add_OnCancel(IActiveFormXEvents_OnCancelEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // Same lazy lookup under the shared lock.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = new IActiveFormXEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(iActiveFormXEvents_SinkHelper, out pdwCookie);
                iActiveFormXEvents_SinkHelper.m_dwCookie = pdwCookie;
                // After this line, an OnCancel callback to this sink invokes handler.
                iActiveFormXEvents_SinkHelper.m_OnCancelDelegate = handler;
                this.m_aEventSinkHelpers.Add(iActiveFormXEvents_SinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Removes the first sink whose OnCancel field equals handler and unadvises it, with the
        /// same last-sink release as the other remove methods.
        /// </summary>
        public void remove_OnCancel(IActiveFormXEvents_OnCancelEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            IActiveFormXEvents_SinkHelper iActiveFormXEvents_SinkHelper = ((IActiveFormXEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Matches on this field alone, skipping sinks made for the other eight
                            // events.
                            if (((iActiveFormXEvents_SinkHelper.m_OnCancelDelegate != null) 
                                        && iActiveFormXEvents_SinkHelper.m_OnCancelDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(iActiveFormXEvents_SinkHelper.m_dwCookie);
                                // Releases the shared point only when this removal emptied the
                                // list.
                                if ((count <= 1))
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// The container is only cast here, not queried; the connection point is found on the first
        /// subscription. An object that does not implement IConnectionPointContainer fails this
        /// cast with InvalidCastException.
        /// </summary>
        public IActiveFormXEvents_EventProvider(object container)
        {
            // Both lazy fields are left null, the state in which every remove returns at once and
            // the first add calls Init.
            this.m_ConnectionPointContainer = ((IConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// SuppressFinalize after the explicit call stops the garbage collector from running
        /// finalization a second time on this instance.
        /// </summary>
        public void Dispose()
        {
            // Reflection looks up a non-public instance method named Finalize on this type and
            // invokes it on this instance with no arguments, before SuppressFinalize is called.
            this.GetType().GetMethod("Finalize", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// Takes no arguments and returns nothing, matching OnRegistered on IActiveFormXEvents; a
    /// handler therefore learns only that the event fired.
    /// </summary>
    public delegate void IActiveFormXEvents_OnRegisteredEventHandler();

    /// <summary>
    /// Parameterless, matching OnMaxtimes on IActiveFormXEvents.
    /// </summary>
    public delegate void IActiveFormXEvents_OnMaxtimesEventHandler();

    /// <summary>
    /// Parameterless, matching OnIllegal on IActiveFormXEvents.
    /// </summary>
    public delegate void IActiveFormXEvents_OnIllegalEventHandler();

    /// <summary>
    /// Parameterless, matching OnExpired on IActiveFormXEvents.
    /// </summary>
    public delegate void IActiveFormXEvents_OnExpiredEventHandler();

    /// <summary>
    /// Parameterless, matching OnMissing on IActiveFormXEvents.
    /// </summary>
    public delegate void IActiveFormXEvents_OnMissingEventHandler();

    /// <summary>
    /// Parameterless, matching OnRunning on IActiveFormXEvents.
    /// </summary>
    public delegate void IActiveFormXEvents_OnRunningEventHandler();

    /// <summary>
    /// Parameterless, matching OnBackDate on IActiveFormXEvents.
    /// </summary>
    public delegate void IActiveFormXEvents_OnBackDateEventHandler();

    /// <summary>
    /// Parameterless, matching OnVerified on IActiveFormXEvents.
    /// </summary>
    public delegate void IActiveFormXEvents_OnVerifiedEventHandler();

    /// <summary>
    /// Parameterless, matching OnCancel on IActiveFormXEvents.
    /// </summary>
    public delegate void IActiveFormXEvents_OnCancelEventHandler();

    /// <summary>
    /// The control calls this interface on each advised sink. Because it is declared as a pure
    /// dispatch interface, calls arrive through IDispatch::Invoke, and the DispId on each member,
    /// not its position, selects the method that runs.
    /// </summary>
    [ComImport()]
    [TypeLibType(4240)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("25C91090-1613-11D3-AA3C-00E0291E4D4F")]
    public interface IActiveFormXEvents
    {
        /// <summary>
        /// These dispatch IDs 1 to 9 are numbered independently of those on IActiveFormX; changing
        /// one here changes which sink method the control's call reaches.
        /// </summary>
        [DispId(1)]
        void OnRegistered();

        [DispId(2)]
        void OnMaxtimes();

        [DispId(3)]
        void OnIllegal();

        [DispId(4)]
        void OnExpired();

        [DispId(5)]
        void OnMissing();

        [DispId(6)]
        void OnRunning();

        [DispId(7)]
        void OnBackDate();

        [DispId(8)]
        void OnVerified();

        [DispId(9)]
        void OnCancel();
    }

    /// <summary>
    /// When a caller subscribes to an event on a COM object that exposes this interface, the
    /// runtime reads this attribute, constructs the provider with that object, and routes each +=
    /// and -= to it. ComVisible false keeps this managed-only interface from being exported to COM.
    /// </summary>
    [ComEventInterface(typeof(IActiveFormXEvents), typeof(IActiveFormXEvents_EventProvider))]
    [TypeLibType(16)]
    [ComVisible(false)]
    public interface IActiveFormXEvents_Event
    {
        /// <summary>
        /// Each event here has an explicit implementation on the provider that forwards to the add_
        /// and remove_ methods with the same event name.
        /// </summary>
        event IActiveFormXEvents_OnRegisteredEventHandler OnRegistered;

        event IActiveFormXEvents_OnMaxtimesEventHandler OnMaxtimes;

        event IActiveFormXEvents_OnIllegalEventHandler OnIllegal;

        event IActiveFormXEvents_OnExpiredEventHandler OnExpired;

        event IActiveFormXEvents_OnMissingEventHandler OnMissing;

        event IActiveFormXEvents_OnRunningEventHandler OnRunning;

        event IActiveFormXEvents_OnBackDateEventHandler OnBackDate;

        event IActiveFormXEvents_OnVerifiedEventHandler OnVerified;

        event IActiveFormXEvents_OnCancelEventHandler OnCancel;
    }

    internal sealed partial class IActiveFormXEvents_EventProvider
    {
        /// <summary>
        /// Explicit implementation, so the event is reachable only through an
        /// IActiveFormXEvents_Event reference; += enters add_OnRegistered and -= enters
        /// remove_OnRegistered, and both take the provider lock.
        /// </summary>
        event IActiveFormXEvents_OnRegisteredEventHandler IActiveFormXEvents_Event.OnRegistered
        {
            add { this.add_OnRegistered(value); }
            remove { this.remove_OnRegistered(value); }
        }

        /// <summary>
        /// Forwards += and -= to add_OnMaxtimes and remove_OnMaxtimes.
        /// </summary>
        event IActiveFormXEvents_OnMaxtimesEventHandler IActiveFormXEvents_Event.OnMaxtimes
        {
            add { this.add_OnMaxtimes(value); }
            remove { this.remove_OnMaxtimes(value); }
        }

        /// <summary>
        /// Forwards += and -= to add_OnIllegal and remove_OnIllegal.
        /// </summary>
        event IActiveFormXEvents_OnIllegalEventHandler IActiveFormXEvents_Event.OnIllegal
        {
            add { this.add_OnIllegal(value); }
            remove { this.remove_OnIllegal(value); }
        }

        /// <summary>
        /// Forwards += and -= to add_OnExpired and remove_OnExpired.
        /// </summary>
        event IActiveFormXEvents_OnExpiredEventHandler IActiveFormXEvents_Event.OnExpired
        {
            add { this.add_OnExpired(value); }
            remove { this.remove_OnExpired(value); }
        }

        /// <summary>
        /// Forwards += and -= to add_OnMissing and remove_OnMissing.
        /// </summary>
        event IActiveFormXEvents_OnMissingEventHandler IActiveFormXEvents_Event.OnMissing
        {
            add { this.add_OnMissing(value); }
            remove { this.remove_OnMissing(value); }
        }

        /// <summary>
        /// Forwards += and -= to add_OnRunning and remove_OnRunning.
        /// </summary>
        event IActiveFormXEvents_OnRunningEventHandler IActiveFormXEvents_Event.OnRunning
        {
            add { this.add_OnRunning(value); }
            remove { this.remove_OnRunning(value); }
        }

        /// <summary>
        /// Forwards += and -= to add_OnBackDate and remove_OnBackDate.
        /// </summary>
        event IActiveFormXEvents_OnBackDateEventHandler IActiveFormXEvents_Event.OnBackDate
        {
            add { this.add_OnBackDate(value); }
            remove { this.remove_OnBackDate(value); }
        }

        /// <summary>
        /// Forwards += and -= to add_OnVerified and remove_OnVerified.
        /// </summary>
        event IActiveFormXEvents_OnVerifiedEventHandler IActiveFormXEvents_Event.OnVerified
        {
            add { this.add_OnVerified(value); }
            remove { this.remove_OnVerified(value); }
        }

        /// <summary>
        /// Forwards += and -= to add_OnCancel and remove_OnCancel.
        /// </summary>
        event IActiveFormXEvents_OnCancelEventHandler IActiveFormXEvents_Event.OnCancel
        {
            add { this.add_OnCancel(value); }
            remove { this.remove_OnCancel(value); }
        }
    }

    /// <summary>
    /// Calls through a ComImport interface are bound by slot position, so members must keep their
    /// declaration order. The DispId values must match the control's type library.
    /// </summary>
    [ComImport()]
    [TypeLibType(4160)]
    [Guid("25C9108E-1613-11d3-AA3C-00E0291E4D4F")]
    public interface IActiveFormX
    {
        /// <summary>
        /// Each property takes a get slot followed by a set slot. With no MarshalAs on it, a bool
        /// on this COM interface travels as VARIANT_BOOL.
        /// </summary>
        [DispId(1)]
        bool Visible
        {
            // InternalCall marks the accessor as having no managed body; the runtime routes the
            // call to the COM object.
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(9)]
        bool Active
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// -514 is the standard OLE dispatch ID for the Enabled property, unlike the
        /// control-specific positive IDs around it.
        /// </summary>
        [DispId(-514)]
        bool Enabled
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// The BSTR attributes on both accessors make the marshaler convert between .NET strings
        /// and BSTRs in each direction; a null string is passed as a null BSTR.
        /// </summary>
        [DispId(2)]
        string ProductID
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(10)]
        bool MakeLicense
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(11)]
        bool Hidden
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Keeps the lower-case name as declared; it binds by slot and DispId 202, so renaming the
        /// member does not change the call, but reordering it does.
        /// </summary>
        [DispId(202)]
        string optkey
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// DispIds 203 to 205 run in step with the three SetButton properties; each is a readable
        /// and writable string despite the verb in its name.
        /// </summary>
        [DispId(203)]
        string SetButton1Text
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(204)]
        string SetButton2Text
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(205)]
        string SetButton3Text
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        
        /// <summary>
        /// -552 is the standard OLE dispatch ID for showing an About box.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void AboutBox();
        
        /// <summary>
        /// The int result comes back through the native return value unchanged; nothing in the
        /// shown code maps its values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        int GetTrialStatus();
        
        /// <summary>
        /// The marshaler allocates a BSTR from PathName for the call and frees it afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        void SetPath([MarshalAs(UnmanagedType.BStr)] string PathName);
        
        /// <summary>
        /// [In] is already the default direction for an int passed by value, so the attribute
        /// changes no marshaling. Its DispId, 4, is lower than that of GetUserName, declared next
        /// with 3, showing that IDs here do not follow declaration order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        void SetOrderButton([In()] int Param1);
        
        /// <summary>
        /// The interop marshaler converts the BSTR result to a string and frees the native string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(3)]
        string GetUserName();
        
        /// <summary>
        /// Returns a string converted from the control's BSTR result; the control's failure HRESULT
        /// would surface as a COM exception instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(5)]
        string GetRegNumber();
        
        /// <summary>
        /// Returns the control's BSTR result as a .NET string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(6)]
        string GetVBOVersion();
        
        /// <summary>
        /// UserName is copied into a temporary BSTR for the call; the marshaler frees it when the
        /// call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        void SetUserName([MarshalAs(UnmanagedType.BStr)] string UserName);
        
        /// <summary>
        /// Passes code as a BSTR; the result of any check the control makes is not returned here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        void SetUnlockCode([MarshalAs(UnmanagedType.BStr)] string code);
        
        /// <summary>
        /// Takes no arguments and hands back the control's BSTR result as a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(13)]
        string RegisterProduct();
        
        /// <summary>
        /// Returns text rather than a number, so callers must parse it. DaysInstalled, by contrast,
        /// returns a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(18)]
        string DaysRemaining();
        
        /// <summary>
        /// Like DaysRemaining, this returns text that callers must parse.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(14)]
        string NumUses();
        
        /// <summary>
        /// Returns the control's BSTR result as a .NET string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(17)]
        string GetCompanyName();
        
        /// <summary>
        /// Takes a bool, marshaled as VARIANT_BOOL, rather than the int flags used by UseBios and
        /// UseNetWork.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19)]
        void AntiCode(bool Value);
        
        /// <summary>
        /// The parameter shares the method's name; this is legal in C#, and the DispId, not either
        /// name, binds the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        void Events(bool Events);
        
        /// <summary>
        /// [In] on a bool passed by value is the default direction and changes nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(21)]
        void HideScreen([In()] bool Screen);
        
        /// <summary>
        /// 2000 is recorded in metadata as this parameter's default value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        void SetTimer([In()] [DefaultParameterValue(2000)] int MS);
        
        /// <summary>
        /// Returns a double directly through the native return value, so no parsing is needed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        double DaysInstalled();
        
        /// <summary>
        /// Takes a plain int, not a bool; the shown code gives no meaning to particular values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        void ExpireLicense(int Expire);
        
        /// <summary>
        /// Takes a plain int, like ExpireLicense.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        void RevertLicense(int Revert);
        
        /// <summary>
        /// Takes an int rather than a bool, like UseNetWork.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(25)]
        void UseBios(int Allow);
        
        /// <summary>
        /// Takes an int rather than a bool; the capital W in the name is as declared, and renaming
        /// it would not change the binding.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(26)]
        void UseNetWork(int Allow);
        
        /// <summary>
        /// No arguments and no result. Because the interface does not preserve signatures, a
        /// failure HRESULT from the control is thrown as an exception here rather than returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(27)]
        void AntiDump();
        
        /// <summary>
        /// No arguments and no result; a failure HRESULT becomes an exception, as with AntiDump.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(28)]
        void EnhSoftIce();
        
        /// <summary>
        /// Value is marshaled as a BSTR. DispId 201 places it with optkey and the SetButton
        /// properties in the 200 range, not with the low-numbered methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        void SetSecurity([MarshalAs(UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// DispId 206 follows SetButton3Text's 205. The int is passed by value, and [In] changes no
        /// marshaling.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        void CancelButton([In()] int Allow);
    }
}
