/*
 * Declares a COM-imported dual interface whose members have no managed body: the runtime forwards
 * each call to the COM object by dispatch id or vtable slot. File and configuration names travel
 * as BSTR strings, and the layout list travels as a VARIANT.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace ZaldeLix
{
    [ComImport, TypeLibType((short)0x1050), Guid("9CA2C5C3-E22E-46A6-91C2-DF5EC12E3DBC")]
    public interface IIcadPlot
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
        void DisplayPlotPreview([In] ZcPreviewMode PreviewMode);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743816)]
        bool PlotToDevice([In, Optional, MarshalAs(UnmanagedType.BStr)] string PlotConfigName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743817)]
        bool PlotToFile([In, MarshalAs(UnmanagedType.BStr)] string PlotFileName, [In, Optional, MarshalAs(UnmanagedType.BStr)] string PlotConfigName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743818)]
        void SetLayoutsToPlot([In, MarshalAs(UnmanagedType.Struct)] object LayoutList);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743819)]
        void StartBatchMode([In] int EntryCount);
    }
}
