/*
 * Declares a dual COM interface for plot settings. It can import or export them through a named
 * file, print, open and close a preview, and read or write the plot window and paper size as plain
 * doubles.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace ZaldeLix
{
    [Guid("E7DB2DCF-7B70-4E1C-98F6-6A5EE01FB69C"), ComImport, TypeLibType((short)0x1040)]
    public interface IIcadPlotManager
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void ImportPlotProperties([MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        void ExportPlotProperties([MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        void Print();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        void Preview();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
        void GetWindow(ref double fromX, ref double fromY, ref double toX, ref double toY);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
        void SetWindow(double fromX, double fromY, double toX, double toY);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(15)]
        void GetPaperSize(ref double Length, ref double Width);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(16)]
        void SetPaperSize(double Length, double Width);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x13)]
        void ClosePreview();
    }
}
