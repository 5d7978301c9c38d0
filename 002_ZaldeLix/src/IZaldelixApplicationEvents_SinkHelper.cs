/*
 * Receives application-level events from the COM host and forwards each one to a managed delegate.
 * The host calls the interface methods, and each method invokes its matching m_...Delegate field
 * only when that field is set. An unset handler turns its event into a no-op, so the host can fire
 * events that nobody subscribed to.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class IZaldelixApplicationEvents_SinkHelper : IZaldelixApplicationEvents
	{
		/// <summary>
		/// The delegate fields are public, so assigning one replaces any earlier handler, while
		/// combining with += keeps several.
		/// </summary>
		public IZaldelixApplicationEvents_StartupEventHandler m_StartupDelegate;

		public IZaldelixApplicationEvents_NewEventHandler m_NewDelegate;

		public IZaldelixApplicationEvents_OpenEventHandler m_OpenDelegate;

		public IZaldelixApplicationEvents_SaveEventHandler m_SaveDelegate;

		public IZaldelixApplicationEvents_CloseEventHandler m_CloseDelegate;

		public IZaldelixApplicationEvents_BeforeExitEventHandler m_BeforeExitDelegate;

		public IZaldelixApplicationEvents_ExitEventHandler m_ExitDelegate;

		public IZaldelixApplicationEvents_AddinRunEventHandler m_AddinRunDelegate;

		public IZaldelixApplicationEvents_ReinitializeEventHandler m_ReinitializeDelegate;

		public int m_dwCookie = 0;

		public void Startup()
		{
			if (this.m_StartupDelegate != null)
			{
				this.m_StartupDelegate();
			}
		}

		public void New(ZaldelixDocument A_1)
		{
			if (this.m_NewDelegate != null)
			{
				this.m_NewDelegate(A_1);
			}
		}

		public void Open(ZaldelixDocument A_1)
		{
			if (this.m_OpenDelegate != null)
			{
				this.m_OpenDelegate(A_1);
			}
		}

		public void Save(ZaldelixDocument A_1)
		{
			if (this.m_SaveDelegate != null)
			{
				this.m_SaveDelegate(A_1);
			}
		}

		public void Close(ZaldelixDocument A_1)
		{
			if (this.m_CloseDelegate != null)
			{
				this.m_CloseDelegate(A_1);
			}
		}

		/// <summary>
		/// With no handler the result is false. With a multicast delegate, only the last handler's
		/// return value comes back.
		/// </summary>
		public bool BeforeExit()
		{
			return this.m_BeforeExitDelegate != null && this.m_BeforeExitDelegate();
		}

		public void Exit()
		{
			if (this.m_ExitDelegate != null)
			{
				this.m_ExitDelegate();
			}
		}

		public void AddinRun(string A_1)
		{
			if (this.m_AddinRunDelegate != null)
			{
				this.m_AddinRunDelegate(A_1);
			}
		}

		public void Reinitialize()
		{
			if (this.m_ReinitializeDelegate != null)
			{
				this.m_ReinitializeDelegate();
			}
		}

		/// <summary>
		/// The constructor is internal, so only code in this assembly can create the sink. Every
		/// handler starts null and is assigned afterwards through the public fields.
		/// </summary>
		internal IZaldelixApplicationEvents_SinkHelper()
		{
			this.m_StartupDelegate = null;
			this.m_NewDelegate = null;
			this.m_OpenDelegate = null;
			this.m_SaveDelegate = null;
			this.m_CloseDelegate = null;
			this.m_BeforeExitDelegate = null;
			this.m_ExitDelegate = null;
			this.m_AddinRunDelegate = null;
			this.m_ReinitializeDelegate = null;
		}
	}
}
