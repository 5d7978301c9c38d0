/*
 * Gives .NET code typed calls on a native drawing entity over COM, covering its extended data,
 * copies, erasure, mirroring, moving, rotating, scaling, arrays and intersections. Each member is
 * a bare signature that the runtime forwards to the COM object, converting strings, VARIANTs and
 * interface pointers as the MarshalAs attributes state. The point, matrix, entity and
 * selection-set wrappers passed in and returned are COM objects too.
 */
namespace ZaldeLix {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// With no InterfaceType attribute the interface is dual, so calls bind to vtable slots that
    /// follow the IDispatch methods, in the order the members are declared here. For a ComImport
    /// interface, members inherited from IIcadEntity do not fill those slots, so each one must
    /// appear here. Moving, adding or dropping a member shifts every later slot. DefaultMember
    /// names Handle as the member late-bound callers reach by default.
    /// </summary>
    [DefaultMember("Handle")]
    [Guid("FF1E8810-A417-4D9A-80D4-8DB5FBADCEBE")]
    [ComImport()]
    [TypeLibType(4176)]
    public interface IIcadMLine : IIcadEntity {
        
        /// <summary>
        /// No member uses PreserveSig, so a failing HRESULT is thrown as an exception, and each
        /// declared return value is the native out-value rather than the status code.
        /// </summary>
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int _handitem();
        
        /// <summary>
        /// AppName is sent as a BSTR and both arrays as VARIANTs in both directions, so pass
        /// variables and read what the native call stores in them afterwards.
        /// </summary>
        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetXData([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct)] [In] [Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct)] [In] [Out] ref object DataArray);
        
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetXData([In] [MarshalAs(UnmanagedType.Struct)] object TypeArray, [In] [MarshalAs(UnmanagedType.Struct)] object DataArray);
        
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Delete();
        
        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        
        [DispId(1610809359)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint PointOnAxis, [In] bool RotateObjects=true);
        
        /// <summary>
        /// GapBetweenLevels is Optional with no default value, so a C# caller that omits it sends
        /// 0.0; for example, ArrayRectangular(2, 3, 1, 10.0, 5.0) passes a level gap of 0.
        /// </summary>
        [DispId(1610809360)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [Optional] [In] double GapBetweenLevels);
        
        [DispId(1610809361)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        
        [DispId(1610809362)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Erase();
        
        [DispId(1610809363)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetBoundingBox([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface)] [In] [Out] ref ZaldelixPoint MaxPoint);
        
        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Highlight([In] bool HighlightFlag);
        
        [DispId(1610809365)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch)] [In] object IntersectingObject, [In] ZcIntersectOptions Option);
        
        /// <summary>
        /// When MakeCopy is omitted the compiler writes true into the call, so Mirror(p1, p2) sends
        /// MakeCopy as true.
        /// </summary>
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point2, [In] bool MakeCopy=true);
        
        [DispId(1610809367)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point3, [In] bool MakeCopy=true);
        
        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Move([MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point2);
        
        [DispId(1610809369)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate([MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint BasePoint, [In] double RotationAngle);
        
        [DispId(1610809370)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate3D([MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point2, [In] double RotationAngle);
        
        [DispId(1610809371)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ScaleEntity([MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        
        [DispId(1610809372)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TransformBy([MarshalAs(UnmanagedType.Interface)] [In] ZaldelixMatrix Matrix);
        
        [DispId(1610809373)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Update();
    }
}
