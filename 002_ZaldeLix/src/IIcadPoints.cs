/*
 * Declares a COM collection of points. It supports foreach through the new-enumerator marshaler
 * and indexing through the default Item member, which takes an int.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace ZaldeLix
{
    [DefaultMember("Item"), TypeLibType((short)0x1050), ComImport, Guid("63E10984-15DB-4C67-A2B8-A9E8A959C552")]
    public interface IIcadPoints : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")][TypeLibFunc((short)1), DispId(-4)]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Every argument has a default, so Add() sends (0, 0, 0) with Index -1, and the COM side
        /// decides what that Index value means.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743812)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoint Add([In] double x = 0.0, [In] double y = 0.0, [In] double z = 0.0, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoint Item([In] int Index);
        /// <summary>
        /// Index is optional without a default value, so omitting it makes C# pass 0, and Remove()
        /// sends the same argument as Remove(0).
        /// </summary>
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoint Remove([Optional, In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
        void RemoveAll();
    }
}
