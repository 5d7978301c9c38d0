/*
 * Declares the COM view of a text style table item. It first repeats the handle, extended data,
 * delete and extension dictionary slots, then adds a pair of calls that read and write the style's
 * font as five values.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [Guid("B61F174A-E6E1-4652-80A9-04BECF69BF39")]
    [DefaultMember("Handle")]
    [TypeLibType((short)4176)]
    [ComImport]
    public interface IIcadTextStyle : IIcadTableItem
    {
        [DispId(1610743813)]
        int _handitem();

        [DispId(1610743814)]
        void GetXData([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);

        [DispId(1610743815)]
        void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);

        [DispId(1610743816)]
        void Delete();

        [DispId(1610743818)]
        ZaldelixDictionary GetExtensionDictionary();

        /// <summary>
        /// All five arguments are passed by reference and filled in by the call; SetFont takes the
        /// same five in the same order, so values read here can be passed straight back.
        /// </summary>
        [DispId(1610874896)]
        void GetFont([In][Out][MarshalAs(UnmanagedType.BStr)] ref string TypeFace, [In][Out] ref bool Bold, [In][Out] ref bool Italic, [In][Out] ref int Charset, [In][Out] ref int PitchAndFamily);

        [DispId(1610874897)]
        void SetFont([MarshalAs(UnmanagedType.BStr)][In] string TypeFace, [In] bool Bold, [In] bool Italic, [In] int Charset, [In] int PitchAndFamily);
    }
}
