/*
 * Exposes a COM collection of attribute references that callers can walk with foreach or index
 * through Item.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [ComImport]
    [Guid("9084C296-4E98-4FB6-8735-E0C62A04FF1F")]
    [DefaultMember("Item")]
    [TypeLibType(4176)]
    public interface IIcadAttributeReferences : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard enumerator ID, and the custom marshaler turns the native
        /// enumerator into an IEnumerator so foreach works.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [TypeLibFunc(1)]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 makes Item the default member, and Index is passed as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixAttributeReference Item([In][MarshalAs(UnmanagedType.Struct)] object Index);
    }
}
