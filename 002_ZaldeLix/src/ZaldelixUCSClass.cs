/*
 * Wraps a COM user coordinate system object. Besides the handle, extended-data, delete and
 * extension-dictionary members it shares by id with the other wrappers, it offers GetUCSMatrix,
 * which returns the coordinate system as a ZaldelixMatrix interface.
 */
namespace ZaldeLix
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    /// <summary>
    /// TypeLibType value 2 is FCanCreate. DefaultMember names Handle, as on the text-style and
    /// tolerance wrappers.
    /// </summary>
    [ComImport, DefaultMember("Handle"), TypeLibType((short)2), ClassInterface(ClassInterfaceType.None), Guid("673C3AD0-B0F4-4D81-8955-1B387D39425D")]
    public class ZaldelixUCSClass : IIcadUserCoordSystem, ZaldelixUCS
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        public virtual extern int _handitem();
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
        /// Dispatch id 0x60040007 lies in the class-specific range. The returned ZaldelixMatrix is
        /// the same type that the entity wrappers' TransformBy accepts, so it can be passed there
        /// unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60040007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixMatrix GetUCSMatrix();
    }
}
