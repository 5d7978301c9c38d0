/*
 * Wraps the COM collection of open documents. Add, Open and Item hand back document interfaces,
 * while Close and SaveAll act on the whole set. Enumeration turns the COM enumerator into a .NET
 * IEnumerator so foreach works.
 */
namespace ZaldeLix
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;

    /// <summary>
    /// DefaultMember("Item") together with DispId(0) on Item makes Item the default member for
    /// indexed and late-bound access.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), DefaultMember("Item"), Guid("AE49F429-2006-4BFB-9043-A62EDA231F8C")]
    public class ZaldelixDocumentsClass : IIcadDocuments, ZaldelixDocuments, IEnumerable
    {
        /// <summary>
        /// DispId(-4) is the standard COM new-enum id. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, and FRestricted marks the method restricted in the type
        /// library.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        public extern virtual IEnumerator GetEnumerator();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020004)]
        public extern virtual ZaldelixDocument Add([In, Optional, MarshalAs(UnmanagedType.BStr)] string TemplateName);
        /// <summary>
        /// AskSave defaults to true when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        public extern virtual void Close([In] bool AskSave = true);
        /// <summary>
        /// Index travels as a VARIANT, so its accepted types are decided by the COM side rather
        /// than by this signature.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        public extern virtual ZaldelixDocument Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// ReadOnly defaults to false when omitted.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public extern virtual ZaldelixDocument Open([In, MarshalAs(UnmanagedType.BStr)] string File, [In] bool ReadOnly = false);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020008)]
        public extern virtual void SaveAll();
    }
}
