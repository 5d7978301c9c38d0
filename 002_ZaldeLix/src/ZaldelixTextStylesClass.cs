/*
 * Exposes a COM collection of text styles. Add creates an entry by name, Item looks one up, and
 * GetEnumerator lets foreach walk the collection.
 */
namespace ZaldeLix
{
    using System;
    using System.Reflection;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    [ComImport, TypeLibType((short)2), DefaultMember("Item"), Guid("CEDB9EF4-7429-40E3-B4FD-8DCA977DFD41"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixTextStylesClass : IIcadTextStyles, ZaldelixTextStyles, IEnumerable
    {
        /// <summary>
        /// Dispatch id -4 is the standard new-enum id. The custom marshaler wraps the COM
        /// IEnumVARIANT as an IEnumerator, which is what lets foreach run over this class.
        /// TypeLibFunc value 1 marks the method restricted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4), TypeLibFunc((short)1)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixTextStyle Add([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Dispatch id 0 makes Item the default member, which matches DefaultMember("Item"). Index
        /// travels as a VARIANT, so any index type the COM side accepts may be given.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixTextStyle Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }
}
