/*
 * Declares the COM collection of text styles, which callers can enumerate with foreach, extend
 * with Add by name, and index with Item.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [Guid("70A444D4-7008-4878-BFAF-8091E7C0A9D7")]
    [DefaultMember("Item")]
    [TypeLibType((short)4176)]
    [ComImport]
    public interface IIcadTextStyles : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard new-enumerator id; the custom marshaler wraps the result as an
        /// IEnumerator, and new hides IEnumerable's method.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)1)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        [DispId(1610743813)]
        ZaldelixTextStyle Add([MarshalAs(UnmanagedType.BStr)][In] string Name);

        /// <summary>
        /// DispId 0 makes Item the default member, matching DefaultMember.
        /// </summary>
        [DispId(0)]
        ZaldelixTextStyle Item([MarshalAs(UnmanagedType.Struct)][In] object Index);
    }
}
