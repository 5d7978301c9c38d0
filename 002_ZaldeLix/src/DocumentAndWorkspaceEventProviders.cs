/*
 * Connects .NET event handlers to two COM event sources: one for document events and one for
 * workspace events. Each provider gets an object implementing IConnectionPointContainer and, on
 * the first handler added, looks up one connection point by interface ID. Every add_ call advises
 * a new sink helper object, keeps its cookie, and stores it in a list shared by all events of that
 * provider. remove_ calls find the matching helper, unadvise it by cookie, and release the
 * connection point once the list would be empty. All list and connection-point changes happen
 * inside Monitor locks on the provider instance.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Security;
using System.Runtime.Versioning;

namespace ZaldeLix
{
	/// <summary>
	/// Forwards the document event interface's Open, Save, Close and EndPlot handlers to one
	/// connection point that all four events share.
	/// </summary>
	internal sealed class _EIcadDocument_EventProvider : ZaldeLix._EIcadDocument_Event, IDisposable
	{
		/// <summary>
		/// The COM object passed to the constructor; Init uses it to look up the connection point.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One _EIcadDocument_SinkHelper per added handler, for any of the four events. It is null
		/// before the first add and after the last remove.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null until the first add_ call, and null again after the remove_ that empties the list;
		/// add_ methods test this field to decide whether to call Init.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Looks up the connection point and creates an empty helper list. Only add_ methods call
		/// it, and only while m_ConnectionPoint is null, so an existing list is never replaced
		/// while it still holds helpers.
		/// </summary>
		private void Init() 
		{
			IConnectionPoint pCP = null;
			// The Guid(byte[]) constructor needs exactly 16 bytes; this value is the interface ID
			// passed to FindConnectionPoint.
			Guid g = new Guid(new byte[]{
				0xF7, 0x24, 0x3B, 0x6C, 0x6E, 0x1B, 0xBE, 0x41, 
				0x80, 0xD6, 0x8F, 0x83, 0x5D, 0xE3, 0x49, 0x12});
			// The ComTypes declaration reports a failed lookup as an exception. In that case
			// neither field is set, and the next add_ call retries Init.
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Each call advises a separate sink helper, so adding N handlers makes N Advise calls and
		/// yields N cookies.
		/// </summary>
		public void add_Open(_EIcadDocument_OpenEventHandler A_1)
		{
			// Locks on the provider itself, the same lock every add_ and remove_ method takes, so
			// the list and the connection point change together.
			System.Threading.Monitor.Enter(this);
			try
			{
				// Also runs again after a remove_ has released the connection point and set it to
				// null.
				if (m_ConnectionPoint == null)
					Init();
				_EIcadDocument_SinkHelper eSinkHelper = new _EIcadDocument_SinkHelper();
				Int32 cookie
					= 0;
				// Advise runs before the helper is stored. If it throws, nothing has been added to
				// the list and there is nothing to undo.
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				// The cookie is kept because Unadvise needs it to detach this helper alone.
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_OpenDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes at most one helper: the first one whose Open delegate equals A_1.
		/// Delegate.Equals compares target and method, so a handler added twice needs two removes.
		/// A handler that was never added changes nothing.
		/// </summary>
		public void remove_Open(_EIcadDocument_OpenEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Null if no handler was ever added or if the last one was already removed. Either
				// way the call does nothing.
				if (m_aEventSinkHelpers != null)
				{
					// The count is read before any removal. The loop leaves right after RemoveAt,
					// so the shifted list is never indexed again.
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_EIcadDocument_SinkHelper h
							= (_EIcadDocument_SinkHelper)m_aEventSinkHelpers[i];
						// Helpers created for Save, Close or EndPlot leave this slot null, so they
						// are skipped.
						if (h.m_OpenDelegate == null || !h.m_OpenDelegate.Equals(A_1))
							continue;
						// The helper leaves the list before Unadvise is called, so an exception
						// from Unadvise still leaves it out of the list.
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						// Example: with 3 helpers, cnt is 3, so the loop breaks and 2 stay
						// advised. With 1 helper, cnt is 1 and execution falls through to the
						// release below.
						if (cnt > 1)
							break;
						// Releasing the runtime wrapper and clearing both fields puts the provider
						// back in its starting state, so the next add_ calls Init again.
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Open but stores the handler in the helper's Save slot.
		/// </summary>
		public void add_Save(_EIcadDocument_SaveEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_EIcadDocument_SinkHelper eSinkHelper = new _EIcadDocument_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_SaveDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Open, matching on the Save slot.
		/// </summary>
		public void remove_Save(_EIcadDocument_SaveEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_EIcadDocument_SinkHelper h
							= (_EIcadDocument_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_SaveDelegate == null || !h.m_SaveDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Open but stores the handler in the Close slot.
		/// </summary>
		public void add_Close(_EIcadDocument_CloseEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_EIcadDocument_SinkHelper eSinkHelper = new _EIcadDocument_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_CloseDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Open, matching on the Close slot.
		/// </summary>
		public void remove_Close(_EIcadDocument_CloseEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_EIcadDocument_SinkHelper h
							= (_EIcadDocument_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_CloseDelegate == null || !h.m_CloseDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Open but stores the handler in the EndPlot slot.
		/// </summary>
		public void add_EndPlot(_EIcadDocument_EndPlotEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_EIcadDocument_SinkHelper eSinkHelper = new _EIcadDocument_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_EndPlotDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Open, matching on the EndPlot slot.
		/// </summary>
		public void remove_EndPlot(_EIcadDocument_EndPlotEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_EIcadDocument_SinkHelper h
							= (_EIcadDocument_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_EndPlotDelegate == null || !h.m_EndPlotDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

	    /// <summary>
	    /// The cast throws InvalidCastException if A_1 does not implement
	    /// IConnectionPointContainer. Nothing is connected until the first add_ call.
	    /// </summary>
	    public _EIcadDocument_EventProvider(Object A_1) 
	    {
		    m_ConnectionPointContainer = (IConnectionPointContainer) A_1;
	    }

    	
	    /// <summary>
	    /// Only suppresses finalization. Connections are released through the remove_ methods when
	    /// the last handler goes.
	    /// </summary>
	    public void Dispose() 
	    {
		    System.GC.SuppressFinalize(this);
        }
    }

	/// <summary>
	/// Uses the same scheme for the workspace event interface. Its nine events (Startup, New, Open,
	/// Save, Close, BeforeExit, Exit, AddinRun, Reinitialize) share one connection point and one
	/// helper list.
	/// </summary>
	internal sealed class _IcadWorkspaceEvents_EventProvider : ZaldeLix._IcadWorkspaceEvents_Event, IDisposable
	{
		/// <summary>
		/// The COM object passed to the constructor; Init looks up the workspace connection point
		/// on it.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds _IcadWorkspaceEvents_SinkHelper objects for all nine events together. It is null
		/// before the first add and after the last remove.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null until the first add_ call and after the list would become empty. add_ methods test
		/// it to decide whether to call Init.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Called only by add_ methods while m_ConnectionPoint is null. It creates a fresh helper
		/// list along with the connection point.
		/// </summary>
		private void Init() 
		{
			IConnectionPoint pCP = null;
			// A 16-byte interface ID for the workspace event interface, passed to
			// FindConnectionPoint.
			Guid g = new Guid(new byte[]{
				0x49, 0x1D, 0x10, 0x34, 0x92, 0xAA, 0x96, 0x48, 
				0xA2, 0x5D, 0x98, 0x61, 0xE7, 0xB8, 0xD9, 0x1E});
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Advises a new helper with the Startup slot set, under the same lock and lazy Init as
		/// every other add_ method.
		/// </summary>
		public void add_Startup(_IcadWorkspaceEvents_StartupEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IcadWorkspaceEvents_SinkHelper eSinkHelper = new _IcadWorkspaceEvents_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_StartupDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Example: list [New helper, Startup helper] gives cnt = 2. Index 0 is skipped because its
		/// Startup slot is null. Index 1 matches and is removed, then cnt &gt; 1 breaks, so the
		/// connection point stays for the New handler.
		/// </summary>
		public void remove_Startup(_IcadWorkspaceEvents_StartupEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_IcadWorkspaceEvents_SinkHelper h
							= (_IcadWorkspaceEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_StartupDelegate == null || !h.m_StartupDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Startup, filling the New slot.
		/// </summary>
		public void add_New(_IcadWorkspaceEvents_NewEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IcadWorkspaceEvents_SinkHelper eSinkHelper = new _IcadWorkspaceEvents_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_NewDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Startup, matching on the New slot.
		/// </summary>
		public void remove_New(_IcadWorkspaceEvents_NewEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_IcadWorkspaceEvents_SinkHelper h
							= (_IcadWorkspaceEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_NewDelegate == null || !h.m_NewDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Startup, filling the Open slot.
		/// </summary>
		public void add_Open(_IcadWorkspaceEvents_OpenEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IcadWorkspaceEvents_SinkHelper eSinkHelper = new _IcadWorkspaceEvents_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_OpenDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Startup, matching on the Open slot.
		/// </summary>
		public void remove_Open(_IcadWorkspaceEvents_OpenEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_IcadWorkspaceEvents_SinkHelper h
							= (_IcadWorkspaceEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_OpenDelegate == null || !h.m_OpenDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Startup, filling the Save slot.
		/// </summary>
		public void add_Save(_IcadWorkspaceEvents_SaveEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IcadWorkspaceEvents_SinkHelper eSinkHelper = new _IcadWorkspaceEvents_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_SaveDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Startup, matching on the Save slot.
		/// </summary>
		public void remove_Save(_IcadWorkspaceEvents_SaveEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_IcadWorkspaceEvents_SinkHelper h
							= (_IcadWorkspaceEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_SaveDelegate == null || !h.m_SaveDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Startup, filling the Close slot.
		/// </summary>
		public void add_Close(_IcadWorkspaceEvents_CloseEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IcadWorkspaceEvents_SinkHelper eSinkHelper = new _IcadWorkspaceEvents_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_CloseDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Startup, matching on the Close slot.
		/// </summary>
		public void remove_Close(_IcadWorkspaceEvents_CloseEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_IcadWorkspaceEvents_SinkHelper h
							= (_IcadWorkspaceEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_CloseDelegate == null || !h.m_CloseDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Startup, filling the BeforeExit slot.
		/// </summary>
		public void add_BeforeExit(_IcadWorkspaceEvents_BeforeExitEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IcadWorkspaceEvents_SinkHelper eSinkHelper = new _IcadWorkspaceEvents_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_BeforeExitDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Startup, matching on the BeforeExit slot.
		/// </summary>
		public void remove_BeforeExit(_IcadWorkspaceEvents_BeforeExitEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_IcadWorkspaceEvents_SinkHelper h
							= (_IcadWorkspaceEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_BeforeExitDelegate == null || !h.m_BeforeExitDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Startup, filling the Exit slot.
		/// </summary>
		public void add_Exit(_IcadWorkspaceEvents_ExitEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IcadWorkspaceEvents_SinkHelper eSinkHelper = new _IcadWorkspaceEvents_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_ExitDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Startup, matching on the Exit slot.
		/// </summary>
		public void remove_Exit(_IcadWorkspaceEvents_ExitEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_IcadWorkspaceEvents_SinkHelper h
							= (_IcadWorkspaceEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_ExitDelegate == null || !h.m_ExitDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Startup, filling the AddinRun slot.
		/// </summary>
		public void add_AddinRun(_IcadWorkspaceEvents_AddinRunEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IcadWorkspaceEvents_SinkHelper eSinkHelper = new _IcadWorkspaceEvents_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_AddinRunDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Startup, matching on the AddinRun slot.
		/// </summary>
		public void remove_AddinRun(_IcadWorkspaceEvents_AddinRunEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						_IcadWorkspaceEvents_SinkHelper h
							= (_IcadWorkspaceEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_AddinRunDelegate == null || !h.m_AddinRunDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like add_Startup, filling the Reinitialize slot.
		/// </summary>
		public void add_Reinitialize(_IcadWorkspaceEvents_ReinitializeEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IcadWorkspaceEvents_SinkHelper eSinkHelper = new _IcadWorkspaceEvents_SinkHelper();
				Int32 cookie
					= 0;
				m_ConnectionPoint.Advise(eSinkHelper, out cookie);
				eSinkHelper.m_dwCookie = cookie;
				eSinkHelper.m_ReinitializeDelegate = A_1;
				m_aEventSinkHelpers.Add(eSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_Startup, matching on the Reinitialize slot.
		/// </summary>
		public void remove_Reinitialize(_IcadWorkspaceEvents_ReinitializeEventHandler A_1)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int cnt
						= m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++)
					{
						// The cast holds because this provider's add_ methods put only
						// _IcadWorkspaceEvents_SinkHelper objects in the list.
						_IcadWorkspaceEvents_SinkHelper h
							= (_IcadWorkspaceEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (h.m_ReinitializeDelegate == null || !h.m_ReinitializeDelegate.Equals(A_1))
							continue;
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(h.m_dwCookie);
						if (cnt > 1)
							break;
						// Runs only when this helper was the list's only entry. The connection
						// point is released and both fields are cleared so that a later add_
						// starts over with Init.
						Marshal.ReleaseComObject(m_ConnectionPoint
							);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

	    /// <summary>
	    /// Stores the container; the cast throws InvalidCastException if A_1 does not implement
	    /// IConnectionPointContainer.
	    /// </summary>
	    public _IcadWorkspaceEvents_EventProvider(Object A_1) 
	    {
		    m_ConnectionPointContainer = (IConnectionPointContainer) A_1;
	    }

    	
	    /// <summary>
	    /// Only suppresses finalization. Advised helpers are detached by the remove_ methods.
	    /// </summary>
	    public void Dispose() 
	    {
		    System.GC.SuppressFinalize(this);
        }
    }
}
