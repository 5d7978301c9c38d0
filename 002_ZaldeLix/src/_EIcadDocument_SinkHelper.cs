/*
 * Implements the document event interface by passing each callback to a public delegate field.
 * Open, Save, Close and EndPlot each call their matching delegate when one is assigned, and do
 * nothing when it is null. Code inside the assembly builds the helper through the internal
 * constructor and then assigns the fields directly. Assigning with = replaces any earlier handler,
 * and += combines handlers.
 */
namespace ZaldeLix
{
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// ClassInterfaceType.None exposes the type to COM only through the interfaces it implements,
    /// and FHidden marks it as hidden in the type library.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _EIcadDocument_SinkHelper : _EIcadDocument
    {
        // Methods
        internal _EIcadDocument_SinkHelper()
        {
            // Every handler starts as null, so an event raised before any handler is assigned is
            // ignored and does not throw.
            this.m_dwCookie = 0;
            this.m_OpenDelegate = null;
            this.m_SaveDelegate = null;
            this.m_CloseDelegate = null;
            this.m_EndPlotDelegate = null;
        }

        public void Open()
        {
            // Each callback skips the call when no handler is attached.
            if (this.m_OpenDelegate != null)
            {
                this.m_OpenDelegate();
                return;
            }
        }

        public void Save()
        {
            if (this.m_SaveDelegate != null)
            {
                this.m_SaveDelegate();
                return;
            }
        }

        public void Close()
        {
            if (this.m_CloseDelegate != null)
            {
                this.m_CloseDelegate();
                return;
            }
        }

        public void EndPlot()
        {
            if (this.m_EndPlotDelegate != null)
            {
                this.m_EndPlotDelegate();
                return;
            }
        }


        // Fields
        public _EIcadDocument_OpenEventHandler m_OpenDelegate;
        public _EIcadDocument_SaveEventHandler m_SaveDelegate;
        public _EIcadDocument_CloseEventHandler m_CloseDelegate;
        public _EIcadDocument_EndPlotEventHandler m_EndPlotDelegate;

        public int m_dwCookie;
    }
}
