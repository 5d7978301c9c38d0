/*
 * Exposes a native drawing entity through COM, with extended-data access, copy and erase, mirror,
 * move, rotate, scale, arrays and intersection tests, plus an Explode call that returns a
 * selection set. Calls pass straight to the COM object, and each argument is converted by its
 * MarshalAs attribute; point, matrix and entity wrappers travel as interface pointers.
 */
namespace ZaldeLix {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The dual layout makes the member order below the vtable order after the IDispatch slots.
    /// Base-interface members count only where they are listed again here, so reordering them
    /// breaks every following call.
    /// </summary>
    [DefaultMember("Handle")]
    [Guid("5815CCDC-31AC-4234-AD52-C1078FE17842")]
    [ComImport()]
    [TypeLibType(4176)]
    public interface IIcadMText : IIcadEntity {
        
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int _handitem();
        
        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetXData([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct)] [In] [Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct)] [In] [Out] ref object DataArray);
        
        /// <summary>
        /// Each argument is wrapped in a VARIANT on the way in only, so a managed array reaches the
        /// native side as a VARIANT holding a SAFEARRAY.
        /// </summary>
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
        
        /// <summary>
        /// Both corners are in/out references: the runtime passes the current wrappers and copies
        /// back whatever the native method stores. Read MinPoint and MaxPoint from the caller's
        /// variables after the call.
        /// </summary>
        [DispId(1610809363)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetBoundingBox([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface)] [In] [Out] ref ZaldelixPoint MaxPoint);
        
        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Highlight([In] bool HighlightFlag);
        
        /// <summary>
        /// IntersectingObject goes over as an IDispatch pointer, so the parameter takes any object
        /// the runtime can expose through IDispatch, not only a typed entity.
        /// </summary>
        [DispId(1610809365)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch)] [In] object IntersectingObject, [In] ZcIntersectOptions Option);
        
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface)] [In] ZaldelixPoint Point2, [In] bool MakeCopy=true);
        
        /// <summary>
        /// All three points are sent as interface pointers, and omitting MakeCopy makes the
        /// compiler pass true.
        /// </summary>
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
        
        /// <summary>
        /// Explode sits after Update in declaration order and so takes the next vtable slot. It
        /// returns a selection-set wrapper, and a failure surfaces as an exception because
        /// PreserveSig is not set.
        /// </summary>
        [DispId(1610874898)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet Explode();
    }
}
