/*
 * Connects .NET event handlers to a COM connection point. Each add_ method subscribes one handler:
 * it creates a sink helper, advises the helper on the connection point and stores the returned
 * cookie. Each remove_ method finds the helper that holds an equal delegate, unadvises it by that
 * cookie and drops it. All eight event kinds share one connection point and one helper list, and
 * the connection point is looked up lazily and released when the last helper goes. Every add and
 * remove runs under a Monitor lock on the provider instance, which keeps the list, the cookies and
 * the null state consistent across threads.
 */
namespace ZaldeLix
{
    using System;
    using System.Collections;

    internal sealed partial class IZaldelixApplicationEvents_EventProvider : IZaldelixApplicationEvents_Event, IDisposable
    {
        /// <summary>
        /// Set by the constructor and kept for the provider's whole lifetime. Init asks it for the
        /// connection point again each time the previous one has been released.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one sink helper per registered handler, across all event kinds. It is null before
        /// the first add and again after the last helper is removed, always in step with
        /// m_ConnectionPoint.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null means either not looked up yet or released after the last removal. Each add_ method
        /// tests it to decide whether Init must run first.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the event interface identified by the 16-byte id below
        /// and starts an empty helper list. It replaces both fields together, so it only runs when
        /// m_ConnectionPoint is null. If FindConnectionPoint throws, neither field changes and the
        /// next add tries again.
        /// </summary>
        private void Init() 
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmp = null;
            Guid tmpGuid = new Guid(new byte[] { 204, 197, 86, 129, 103, 65, 227, 69, 177, 213, 124, 91, 184, 16, 222, 131 });
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out tmp);
            // Assigned only after the lookup returns, so a failed lookup leaves the field null
            // rather than half set.
            m_ConnectionPoint = tmp;
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Registers one Startup handler with its own sink helper and its own advise on the
        /// connection point. Adding the same delegate twice therefore yields two helpers, two
        /// cookies and two calls per event.
        /// </summary>
        public void add_Startup(IZaldelixApplicationEvents_StartupEventHandler A_1) 
        {
            // The lock is on the provider object itself, and it is held for the whole body,
            // including the calls into COM.
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_ConnectionPoint == null) 
                {
                    // Init runs inside the lock, so two threads adding their first handlers at
                    // once cannot both look up the connection point.
                    Init();
                }
                IZaldelixApplicationEvents_SinkHelper helper = new IZaldelixApplicationEvents_SinkHelper();
                Int32 cookie;
                // Advise hands the helper to the COM source and returns the cookie that Unadvise
                // needs later. If Advise throws, nothing is added to the list and the exception
                // propagates once the finally block releases the lock.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only this one delegate field is set by this method; the other event fields of
                // the helper are not assigned here.
                helper.m_StartupDelegate = A_1;
                m_aEventSinkHelpers.Add(helper);
            }
            finally 
            {
                // Exit sits in finally so the lock is released even when Init, Advise or the list
                // call throws.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Undoes one add_Startup by scanning the shared list for the first helper whose Startup
        /// delegate equals the argument, so a handler added twice must be removed twice. A delegate
        /// that was never added, or a call made while the list is null, changes nothing.
        /// </summary>
        public void remove_Startup(IZaldelixApplicationEvents_StartupEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_aEventSinkHelpers != null) 
                {
                    // count is the size before removal. The loop breaks right after a match, so
                    // the shrinking list is never indexed past its end.
                    Int32 count = m_aEventSinkHelpers.Count;
                    for (Int32 index = 0; index < count; index++) 
                    {
                        IZaldelixApplicationEvents_SinkHelper helper = (IZaldelixApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                        // Delegate equality compares target and method, so a new delegate built
                        // from the same method on the same object matches the one registered. The
                        // null test skips helpers that hold no Startup delegate.
                        if ((helper.m_StartupDelegate != null) && (helper.m_StartupDelegate.Equals(A_1) == true)) 
                        {
                            // The helper is taken out of the list first and then unadvised with
                            // the cookie that add_Startup saved on it.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Worked case: with one Startup and one Save handler registered, count
                            // is 2 here and the connection point stays. Removing the Save handler
                            // afterwards sees count 1, so the connection point is released, both
                            // fields go null, and the next add of any kind calls Init again.
                            if (count == 1) 
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Follows the same steps as add_Startup but fills m_NewDelegate. The helper joins the same
        /// list, so New and Startup handlers share one connection point and one lock.
        /// </summary>
        public void add_New(IZaldelixApplicationEvents_NewEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                // After the last handler of any kind is removed this field is null again, so this
                // check also reopens the connection point after a full unsubscribe.
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                IZaldelixApplicationEvents_SinkHelper helper = new IZaldelixApplicationEvents_SinkHelper();
                Int32 cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_NewDelegate = A_1;
                m_aEventSinkHelpers.Add(helper);
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Matches only on m_NewDelegate, so passing a delegate that was registered for a different
        /// event leaves that registration in place.
        /// </summary>
        public void remove_New(IZaldelixApplicationEvents_NewEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_aEventSinkHelpers != null) 
                {
                    Int32 count = m_aEventSinkHelpers.Count;
                    for (Int32 index = 0; index < count; index++) 
                    {
                        IZaldelixApplicationEvents_SinkHelper helper = (IZaldelixApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                        if ((helper.m_NewDelegate != null) && (helper.m_NewDelegate.Equals(A_1) == true)) 
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) 
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Nulling the list together with the connection point keeps the
                                // two in step, which lets the add_ methods test m_ConnectionPoint
                                // alone before using the list.
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers an Open handler. Like every add_ method, it advises before adding to the list,
        /// so the list only ever holds helpers that got a cookie.
        /// </summary>
        public void add_Open(IZaldelixApplicationEvents_OpenEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                IZaldelixApplicationEvents_SinkHelper helper = new IZaldelixApplicationEvents_SinkHelper();
                Int32 cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OpenDelegate = A_1;
                m_aEventSinkHelpers.Add(helper);
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes at most one helper per call: the earliest one in the list whose Open delegate
        /// equals the argument.
        /// </summary>
        public void remove_Open(IZaldelixApplicationEvents_OpenEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_aEventSinkHelpers != null) 
                {
                    Int32 count = m_aEventSinkHelpers.Count;
                    for (Int32 index = 0; index < count; index++) 
                    {
                        IZaldelixApplicationEvents_SinkHelper helper = (IZaldelixApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                        if ((helper.m_OpenDelegate != null) && (helper.m_OpenDelegate.Equals(A_1) == true)) 
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // Unadvise uses the cookie recorded at add time, which is the only
                            // link between this helper and the source's own subscription.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) 
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Each Save handler costs one Advise call to the source and one list entry, so n handlers
        /// of all kinds mean n separate sinks held by the source.
        /// </summary>
        public void add_Save(IZaldelixApplicationEvents_SaveEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                IZaldelixApplicationEvents_SinkHelper helper = new IZaldelixApplicationEvents_SinkHelper();
                Int32 cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SaveDelegate = A_1;
                m_aEventSinkHelpers.Add(helper);
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// The scan walks helpers of every event kind, so its cost grows with the total number of
        /// registered handlers, not only the Save ones.
        /// </summary>
        public void remove_Save(IZaldelixApplicationEvents_SaveEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_aEventSinkHelpers != null) 
                {
                    Int32 count = m_aEventSinkHelpers.Count;
                    for (Int32 index = 0; index < count; index++) 
                    {
                        IZaldelixApplicationEvents_SinkHelper helper = (IZaldelixApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                        if ((helper.m_SaveDelegate != null) && (helper.m_SaveDelegate.Equals(A_1) == true)) 
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) 
                            {
                                // ReleaseComObject drops the runtime wrapper's reference to the
                                // connection point once no helper needs it. The container field is
                                // kept, so a later Init can find the point again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers a Close handler on a fresh helper. Existing helpers, even ones holding the
        /// same delegate, are not reused.
        /// </summary>
        public void add_Close(IZaldelixApplicationEvents_CloseEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                IZaldelixApplicationEvents_SinkHelper helper = new IZaldelixApplicationEvents_SinkHelper();
                Int32 cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CloseDelegate = A_1;
                m_aEventSinkHelpers.Add(helper);
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Ends one Close subscription. The connection point survives as long as any helper of any
        /// event kind remains in the list.
        /// </summary>
        public void remove_Close(IZaldelixApplicationEvents_CloseEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_aEventSinkHelpers != null) 
                {
                    Int32 count = m_aEventSinkHelpers.Count;
                    for (Int32 index = 0; index < count; index++) 
                    {
                        IZaldelixApplicationEvents_SinkHelper helper = (IZaldelixApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                        if ((helper.m_CloseDelegate != null) && (helper.m_CloseDelegate.Equals(A_1) == true)) 
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Removing the only remaining helper takes this branch, whichever
                            // event kind that helper was created for.
                            if (count == 1) 
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers a BeforeExit handler. If this is the first handler since construction or since
        /// the last full removal, Init creates the list before the helper is added.
        /// </summary>
        public void add_BeforeExit(IZaldelixApplicationEvents_BeforeExitEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                IZaldelixApplicationEvents_SinkHelper helper = new IZaldelixApplicationEvents_SinkHelper();
                Int32 cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeExitDelegate = A_1;
                m_aEventSinkHelpers.Add(helper);
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Ends one BeforeExit subscription, matched by delegate equality on m_BeforeExitDelegate
        /// only.
        /// </summary>
        public void remove_BeforeExit(IZaldelixApplicationEvents_BeforeExitEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_aEventSinkHelpers != null) 
                {
                    Int32 count = m_aEventSinkHelpers.Count;
                    for (Int32 index = 0; index < count; index++) 
                    {
                        IZaldelixApplicationEvents_SinkHelper helper = (IZaldelixApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                        if ((helper.m_BeforeExitDelegate != null) && (helper.m_BeforeExitDelegate.Equals(A_1) == true)) 
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) 
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers an Exit handler, which gets its own cookie independent of any BeforeExit
        /// handler added for the same object.
        /// </summary>
        public void add_Exit(IZaldelixApplicationEvents_ExitEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                IZaldelixApplicationEvents_SinkHelper helper = new IZaldelixApplicationEvents_SinkHelper();
                Int32 cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ExitDelegate = A_1;
                m_aEventSinkHelpers.Add(helper);
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Ends one Exit subscription. The loop stops at the first match, so later helpers holding
        /// an equal Exit delegate stay advised.
        /// </summary>
        public void remove_Exit(IZaldelixApplicationEvents_ExitEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_aEventSinkHelpers != null) 
                {
                    Int32 count = m_aEventSinkHelpers.Count;
                    for (Int32 index = 0; index < count; index++) 
                    {
                        IZaldelixApplicationEvents_SinkHelper helper = (IZaldelixApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                        if ((helper.m_ExitDelegate != null) && (helper.m_ExitDelegate.Equals(A_1) == true)) 
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) 
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers an AddinRun handler through the same create, advise, record and append
        /// sequence as the other add_ methods.
        /// </summary>
        public void add_AddinRun(IZaldelixApplicationEvents_AddinRunEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                IZaldelixApplicationEvents_SinkHelper helper = new IZaldelixApplicationEvents_SinkHelper();
                Int32 cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AddinRunDelegate = A_1;
                m_aEventSinkHelpers.Add(helper);
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Ends one AddinRun subscription. When the list is null because every handler is gone, the
        /// method returns without touching the connection point.
        /// </summary>
        public void remove_AddinRun(IZaldelixApplicationEvents_AddinRunEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_aEventSinkHelpers != null) 
                {
                    Int32 count = m_aEventSinkHelpers.Count;
                    for (Int32 index = 0; index < count; index++) 
                    {
                        IZaldelixApplicationEvents_SinkHelper helper = (IZaldelixApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                        if ((helper.m_AddinRunDelegate != null) && (helper.m_AddinRunDelegate.Equals(A_1) == true)) 
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) 
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers a Reinitialize handler. The cookie is stored on the helper before the helper
        /// enters the list, so every listed helper can be unadvised.
        /// </summary>
        public void add_Reinitialize(IZaldelixApplicationEvents_ReinitializeEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                IZaldelixApplicationEvents_SinkHelper helper = new IZaldelixApplicationEvents_SinkHelper();
                Int32 cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ReinitializeDelegate = A_1;
                m_aEventSinkHelpers.Add(helper);
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Ends one Reinitialize subscription, releasing the connection point only when this was
        /// the last helper of any kind.
        /// </summary>
        public void remove_Reinitialize(IZaldelixApplicationEvents_ReinitializeEventHandler A_1) 
        {
            System.Threading.Monitor.Enter(this);
            try 
            {
                if (m_aEventSinkHelpers != null) 
                {
                    Int32 count = m_aEventSinkHelpers.Count;
                    for (Int32 index = 0; index < count; index++) 
                    {
                        IZaldelixApplicationEvents_SinkHelper helper = (IZaldelixApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                        if ((helper.m_ReinitializeDelegate != null) && (helper.m_ReinitializeDelegate.Equals(A_1) == true)) 
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) 
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Only stores the source as a connection point container, and the cast throws
        /// InvalidCastException if the object does not implement that interface. No connection
        /// point is looked up until the first add.
        /// </summary>
        public IZaldelixApplicationEvents_EventProvider(Object A_1) 
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)A_1;
        }

        public void Dispose() 
        {
            // The class overrides no finalizer, so as in the other providers only finalization
            // is suppressed; sinks stay advised until their handlers are removed.
            GC.SuppressFinalize(this);
        }

    }
}
