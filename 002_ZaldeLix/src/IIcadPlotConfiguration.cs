/*
 * Exposes a plot configuration object over COM. Database-item calls for the handle, extended data,
 * deletion and the extension dictionary come first, followed by page-setup calls for paper size,
 * plot window, margins, custom scale and device, style and media name lists. Points travel as
 * ZaldelixPoint interface pointers, and the name lists come back as VARIANTs that the caller has
 * to cast. A ComImport interface takes its vtable slots from the declaration order of its own
 * members alone, so inserting, removing or reordering any member shifts every later slot.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace ZaldeLix
{
    [Guid("4608DBA8-E313-419E-88F9-5C4573CD16BC"), ComImport, TypeLibType((short)0x1050), DefaultMember("Handle")]
    public interface IIcadPlotConfiguration : IIcadDbItem
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743813)]
        int _handitem();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743814)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743816)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743818)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809382)]
        void GetPaperSize(out double Width, out double Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809383)]
        void GetWindowToPlot([MarshalAs(UnmanagedType.Interface)] out ZaldelixPoint ppLowerLeft, [MarshalAs(UnmanagedType.Interface)] out ZaldelixPoint ppUpperRight);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809384)]
        void SetWindowToPlot([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint pLowerLeft, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pUpperRight);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809385)]
        void SetCustomScale([In] double Numerator, [In] double Denominator);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809386)]
        void GetCustomScale(out double pNumerator, out double pDenominator);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809387)][return: MarshalAs(UnmanagedType.Struct)]
        object GetPlotDeviceNames();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809388)][return: MarshalAs(UnmanagedType.Struct)]
        object GetPlotStyleTableNames();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809389)]
        void GetPaperMargins([MarshalAs(UnmanagedType.Interface)] out ZaldelixPoint ppLowerLeft, [MarshalAs(UnmanagedType.Interface)] out ZaldelixPoint ppUpperRight);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809390)]
        void CopyFrom([MarshalAs(UnmanagedType.Interface), In] ZaldelixPlotConfiguration pPlotConfig);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809391)][return: MarshalAs(UnmanagedType.Struct)]
        object GetCanonicalMediaNames();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809392)][return: MarshalAs(UnmanagedType.BStr)]
        string GetLocaleMediaName([MarshalAs(UnmanagedType.BStr), In] string bstrCanoncaleName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809393)]
        void RefreshPlotDeviceInfo();
    }
}
