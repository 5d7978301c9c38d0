/*
 * Wraps a server-side linetype collection: each member is an extern runtime call that the CLR
 * forwards to the COM object, so no logic runs in managed code. Linetypes are added by name,
 * loaded from a file, fetched with Item and walked with foreach.
 */
namespace ZaldeLix
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 2), Guid("4F3E700F-3BD3-4E73-830F-2C63375B39B4"), ClassInterface(ClassInterfaceType.None), DefaultMember("Item")]
    public class ZaldelixLinetypesClass : IIcadLinetypes, ZaldelixLinetypes, IEnumerable
    {
        /// <summary>
        /// Dispatch id -4 marks the enumerator member, and the custom marshaler turns the returned
        /// IEnumVARIANT into an IEnumerator, which is what lets foreach work.
        /// </summary>
        [TypeLibFunc((short) 1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixLinetype Add([MarshalAs(UnmanagedType.BStr), In] string Name);
        /// <summary>
        /// Index is marshaled as a VARIANT, so the server decides which types it accepts; DispId 0
        /// together with DefaultMember makes Item the default member for late-bound callers.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        public virtual extern ZaldelixLinetype Item([MarshalAs(UnmanagedType.Struct), In] object Index);
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Load([MarshalAs(UnmanagedType.BStr), In] string LinetypeName, [MarshalAs(UnmanagedType.BStr), In] string FileName);
    }
}
