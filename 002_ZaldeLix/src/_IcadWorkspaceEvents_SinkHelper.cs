/*
 * Implements the workspace event interface by passing each of its nine callbacks to the matching
 * public delegate field. The ZaldelixDocument or string argument is handed on unchanged. A
 * callback whose delegate is null does nothing, except BeforeExit, which then returns false.
 * Handlers are attached by assigning the fields directly after the internal constructor has
 * created the helper with all of them null.
 */
namespace ZaldeLix
{
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// These attributes let COM see the helper only through its event interface and mark it as
    /// hidden in the type library.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    public sealed class _IcadWorkspaceEvents_SinkHelper : _IcadWorkspaceEvents
    {
        // Methods
        internal _IcadWorkspaceEvents_SinkHelper()
        {
            // Every delegate starts as null, so each callback is a no-op until a handler is
            // assigned to its field.
            this.m_dwCookie = 0;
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

        public void Startup()
        {
            if (this.m_StartupDelegate != null)
            {
                this.m_StartupDelegate();
                return;
            }
        }

        /// <summary>
        /// The document argument goes to the handler as received, with no check for null.
        /// </summary>
        public void New(ZaldelixDocument A_1)
        {
            if (this.m_NewDelegate != null)
            {
                this.m_NewDelegate(A_1);
                return;
            }
        }

        public void Open(ZaldelixDocument A_1)
        {
            if (this.m_OpenDelegate != null)
            {
                this.m_OpenDelegate(A_1);
                return;
            }
        }

        public void Save(ZaldelixDocument A_1)
        {
            if (this.m_SaveDelegate != null)
            {
                this.m_SaveDelegate(A_1);
                return;
            }
        }

        public void Close(ZaldelixDocument A_1)
        {
            if (this.m_CloseDelegate != null)
            {
                this.m_CloseDelegate(A_1);
                return;
            }
        }

        /// <summary>
        /// The handler's result decides what the caller receives, so the return value matters here,
        /// unlike the void callbacks.
        /// </summary>
        public bool BeforeExit()
        {
            // The && short-circuits, so with no handler this returns false without calling
            // anything, and with a handler it returns that handler's result. For example, a
            // handler that returns true gives true. With several handlers combined, only the last
            // one's return value comes back.
            return (this.m_BeforeExitDelegate != null && this.m_BeforeExitDelegate());
        }

        public void Exit()
        {
            if (this.m_ExitDelegate != null)
            {
                this.m_ExitDelegate();
                return;
            }
        }

        /// <summary>
        /// The string is forwarded unchanged, including null or empty values.
        /// </summary>
        public void AddinRun(string A_1)
        {
            if (this.m_AddinRunDelegate != null)
            {
                this.m_AddinRunDelegate(A_1);
                return;
            }
        }

        public void Reinitialize()
        {
            if (this.m_ReinitializeDelegate != null)
            {
                this.m_ReinitializeDelegate();
                return;
            }
        }

        // Fields
        public _IcadWorkspaceEvents_StartupEventHandler m_StartupDelegate;
        public _IcadWorkspaceEvents_NewEventHandler m_NewDelegate;
        public _IcadWorkspaceEvents_OpenEventHandler m_OpenDelegate;
        public _IcadWorkspaceEvents_SaveEventHandler m_SaveDelegate;
        public _IcadWorkspaceEvents_CloseEventHandler m_CloseDelegate;
        /// <summary>
        /// This is the only handler type here whose return value is used, and BeforeExit returns
        /// it.
        /// </summary>
        public _IcadWorkspaceEvents_BeforeExitEventHandler m_BeforeExitDelegate;
        public _IcadWorkspaceEvents_ExitEventHandler m_ExitDelegate;
        public _IcadWorkspaceEvents_AddinRunEventHandler m_AddinRunDelegate;
        public _IcadWorkspaceEvents_ReinitializeEventHandler m_ReinitializeDelegate;

        public int m_dwCookie;
    }
}
