/*
 * Wraps a COM plot configuration object. Every member is an extern runtime stub that the runtime
 * dispatches by DispId. Some members read or write extended data, the extension dictionary or the
 * object's deletion. Others read and set paper size, plot window, custom scale, device and style
 * table lists, media names and margins, or copy settings from another configuration. Paired
 * members such as SetWindowToPlot and GetWindowToPlot, or SetCustomScale and GetCustomScale, use
 * the same argument order, so values round-trip in the order they were given.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Handle")]
    [Guid("B9B183B8-2A2A-4B9A-868A-B24ABA306A31")]
    public class ZaldelixPlotConfigurationClass : IIcadPlotConfiguration, ZaldelixPlotConfiguration
    {
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int _handitem();

        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);

        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743816)]
        public virtual extern void Delete();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();

        [DispId(1610809382)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetPaperSize(out double Width, out double Height);

        [DispId(1610809383)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetWindowToPlot([MarshalAs(UnmanagedType.Interface)] out ZaldelixPoint ppLowerLeft, [MarshalAs(UnmanagedType.Interface)] out ZaldelixPoint ppUpperRight);

        [DispId(1610809384)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetWindowToPlot([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pLowerLeft, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pUpperRight);

        [DispId(1610809385)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetCustomScale([In] double Numerator, [In] double Denominator);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809386)]
        public virtual extern void GetCustomScale(out double pNumerator, out double pDenominator);

        [DispId(1610809387)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetPlotDeviceNames();

        [DispId(1610809388)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetPlotStyleTableNames();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809389)]
        public virtual extern void GetPaperMargins([MarshalAs(UnmanagedType.Interface)] out ZaldelixPoint ppLowerLeft, [MarshalAs(UnmanagedType.Interface)] out ZaldelixPoint ppUpperRight);

        [DispId(1610809390)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void CopyFrom([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPlotConfiguration pPlotConfig);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(1610809391)]
        public virtual extern object GetCanonicalMediaNames();

        [DispId(1610809392)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetLocaleMediaName([In][MarshalAs(UnmanagedType.BStr)] string bstrCanoncaleName);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809393)]
        public virtual extern void RefreshPlotDeviceInfo();
    }
}
