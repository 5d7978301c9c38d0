/*
 * Wraps a COM plot manager through a dual interface with small fixed DispIds. It imports and
 * exports plot properties by file name, starts printing and preview, closes the preview, and reads
 * and sets the plot window and paper size. The getters use ref parameters, so callers pass
 * initialised variables that the COM side overwrites.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    [Guid("A17FEA47-D4C1-4D88-83B8-6162900D78AE")]
    public class ZaldelixPlotManagerClass : IIcadPlotManager, ZaldelixPlotManager
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(2)]
        public virtual extern void ImportPlotProperties([MarshalAs(UnmanagedType.BStr)] string FileName);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ExportPlotProperties([MarshalAs(UnmanagedType.BStr)] string FileName);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Print();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(5)]
        public virtual extern void Preview();

        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetWindow(ref double fromX, ref double fromY, ref double toX, ref double toY);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(14)]
        public virtual extern void SetWindow(double fromX, double fromY, double toX, double toY);

        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetPaperSize(ref double Length, ref double Width);

        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetPaperSize(double Length, double Width);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(19)]
        public virtual extern void ClosePreview();
    }
}
