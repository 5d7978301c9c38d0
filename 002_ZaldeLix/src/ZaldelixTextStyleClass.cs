/*
 * Binds a COM text-style object to managed code. The runtime forwards each extern member to the
 * COM object, so the class holds no managed state and all behaviour happens on the COM side. The
 * handle, extended-data, delete and extension-dictionary members use the same dispatch ids as the
 * other wrappers in this namespace, while the font pair uses ids in the 0x6004 range.
 */
namespace ZaldeLix
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    /// <summary>
    /// ClassInterfaceType.None means the runtime generates no class interface, so callers reach
    /// these members through IIcadTextStyle and ZaldelixTextStyle. TypeLibType value 2 is the
    /// FCanCreate flag.
    /// </summary>
    [ComImport, TypeLibType((short)2), Guid("90EFF54E-D4CF-49D9-BF9D-DC6A7A7B1A42"), DefaultMember("Handle"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixTextStyleClass : IIcadTextStyle, ZaldelixTextStyle
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        public virtual extern int _handitem();
        /// <summary>
        /// TypeArray and DataArray are marshaled as VARIANTs in both directions, so whatever the
        /// COM side places in them comes back to the caller through the refs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020008)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// All five refs are both sent and returned, so the caller passes initialized variables and
        /// reads the font back from them. SetFont below takes the same five values by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60040010)]
        public virtual extern void GetFont([In, Out, MarshalAs(UnmanagedType.BStr)] ref string TypeFace, [In, Out] ref bool Bold, [In, Out] ref bool Italic, [In, Out] ref int Charset, [In, Out] ref int PitchAndFamily);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60040011)]
        public virtual extern void SetFont([In, MarshalAs(UnmanagedType.BStr)] string TypeFace, [In] bool Bold, [In] bool Italic, [In] int Charset, [In] int PitchAndFamily);
    }
}
