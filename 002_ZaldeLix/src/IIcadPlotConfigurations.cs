/*
 * Declares the COM collection of plot configurations. It can be walked with foreach and indexed
 * through its default Item member.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace ZaldeLix
{
    [Guid("FD30B56D-76AD-445F-BFF4-C257B45AC01F"), TypeLibType((short)0x1050), DefaultMember("Item"), ComImport]
    public interface IIcadPlotConfigurations : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard new-enumerator id, and the custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator so foreach works over the collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")][TypeLibFunc((short)1), DispId(-4)]
        new IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743812)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPlotConfiguration Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [Optional, In, MarshalAs(UnmanagedType.Struct)] object ModelType);
        /// <summary>
        /// DispId 0 makes Item the default member, matching the DefaultMember attribute. Index
        /// travels as a VARIANT, so the accepted key types are set by the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPlotConfiguration Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }
}
