/*
 * Imports a COM interface by GUID and declares five bodiless members that the runtime forwards to
 * the COM object, by vtable position for direct calls and by DispId for late-bound ones. It
 * derives from IIcadTableItem, and its members carry the same DispIds and signatures as the first
 * five members of IIcadDimension.
 */
namespace ZaldeLix {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("26C2DB96-E055-4841-AEB2-2B8E17BA9D27")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    [System.Reflection.DefaultMemberAttribute("Handle")]
    public interface IIcadDimensionStyle : IIcadTableItem {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743813)))]
        int _handitem();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743814)))]
        void GetXData(
                    [In] [MarshalAs(UnmanagedType.BStr)] string AppName, 
                    [In, Out] [MarshalAs(UnmanagedType.Struct)] ref object TypeArray, 
                    [In, Out] [MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743815)))]
        void SetXData(
                    [In] [MarshalAs(UnmanagedType.Struct)] object TypeArray, 
                    [In] [MarshalAs(UnmanagedType.Struct)] object DataArray);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743816)))]
        void Delete();
        
        /// <summary>
        /// The DispIds skip from 1610743816 to 1610743818 exactly as in IIcadDimension, and both
        /// must keep matching the COM object's type information. The result arrives as a
        /// ZaldelixDictionary interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743818)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
    }
}
