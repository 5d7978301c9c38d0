/*
 * Exposes a COM plot object to .NET. Each method is an extern stub with no managed body: the
 * runtime forwards the call to the COM object, picking the target member by its DispId. The
 * members cover previewing, plotting to a device or a file, choosing layouts and starting batch
 * mode, and the code imposes no order on these calls.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// ComImport with ClassInterfaceType.None means no class interface is generated, so callers
    /// reach these members only through the implemented interfaces.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("CF7CE06F-4BCE-4C1F-93E7-0CF352C60F0F")]
    public class ZaldelixPlotClass : IIcadPlot, ZaldelixPlot
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743815)]
        public virtual extern void DisplayPlotPreview([In] ZcPreviewMode PreviewMode);

        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool PlotToDevice([In][Optional][MarshalAs(UnmanagedType.BStr)] string PlotConfigName);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743817)]
        public virtual extern bool PlotToFile([In][MarshalAs(UnmanagedType.BStr)] string PlotFileName, [In][Optional][MarshalAs(UnmanagedType.BStr)] string PlotConfigName);

        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetLayoutsToPlot([In][MarshalAs(UnmanagedType.Struct)] object LayoutList);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743819)]
        public virtual extern void StartBatchMode([In] int EntryCount);
    }
}
