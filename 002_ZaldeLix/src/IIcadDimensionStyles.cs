/*
 * Imports a COM interface that .NET code can enumerate with foreach and call through Add and Item,
 * with each call forwarded by the runtime to the COM object. Item is both the DefaultMember and
 * DispId 0, so late-bound callers reach it without naming it.
 */
namespace ZaldeLix {
    using System.Runtime.InteropServices;
    using System.Collections;
    
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    [System.Runtime.InteropServices.GuidAttribute("5DD8FAC1-86F8-420B-879F-5B52552C39E8")]
    [System.Reflection.DefaultMemberAttribute("Item")]
    public interface IIcadDimensionStyles : IEnumerable {
        
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM, and FRestricted hides the member from macro
        /// and scripting callers. The custom marshaler turns the COM IEnumVARIANT into an
        /// IEnumerator so that foreach works.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
            "CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50" +
            "a3a")]
        IEnumerator GetEnumerator();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743812)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDimStyle Add([In] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Index is sent as a VARIANT, so any value fits the signature; how it is matched is up to
        /// the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDimStyle Item([In] [MarshalAs(UnmanagedType.Struct)] object Index);
    }
}
