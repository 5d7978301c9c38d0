/*
 * Declares the dual COM collection of open drawings, used to add, open, index, save and close
 * them. foreach works because a custom marshaler turns the IEnumVARIANT from GetEnumerator into a
 * .NET IEnumerator.
 */
namespace ZaldeLix
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Item"), Guid("2D086CB1-D839-4EE0-91EA-038296D78E85")]
    public interface IIcadDocuments : IEnumerable
    {
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM and FRestricted hides it from scripting clients; new hides
        /// IEnumerable.GetEnumerator so that calls use this COM slot.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020004)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDocument Add([Optional, MarshalAs(UnmanagedType.BStr), In] string TemplateName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        void Close([In] bool AskSave = true);
        /// <summary>
        /// DispId 0 makes Item the default value member, matching DefaultMember. Index travels as a
        /// VARIANT, so a number or a string can be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDocument Item([MarshalAs(UnmanagedType.Struct), In] object Index);
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDocument Open([MarshalAs(UnmanagedType.BStr), In] string File, [In] bool ReadOnly = false);
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall)]
        void SaveAll();
    }
}
