/*
 * Declares two COM-imported classes that let managed code work with native mesh entities: one for
 * a polyface mesh and one for a polygon mesh. Creating either class with new asks COM to make the
 * object whose class id is the Guid on that class. No member has a managed body. Each one is an
 * extern InternalCall stub, and the runtime forwards the call through the COM interfaces the class
 * lists. Both classes share one set of entity operations with identical dispatch ids, and the
 * polygon mesh class adds vertex appending and exploding.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix {


    /// <summary>
    ///Zwcad多面网格类
    /// </summary>
    [Guid("8DAB3A3D-8AD2-4C1E-B8B8-43D7BE53FF26")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class ZaldelixPolyfaceMeshClass : IIcadPolyfaceMesh, ZaldelixPolyfaceMesh {
        /// <summary>
        /// Returns an int from the native object. IDispatch callers find this member by its DispId
        /// rather than by its name, so the number must keep matching the native interface or
        /// late-bound calls reach the wrong entry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743813)]
        public virtual extern int _handitem();

        /// <summary>
        /// AppName crosses as a BSTR. TypeArray and DataArray are VARIANTs marshalled in both
        /// directions, so whatever the native side stores in them replaces the caller's values once
        /// the call returns. The caller must pass writable variables by ref and read the results
        /// from them afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743814)]
        public virtual extern void GetXData ([MarshalAs(UnmanagedType.BStr), In] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);

        /// <summary>
        /// Takes the same two VARIANT parameters that GetXData hands back, but only inbound.
        /// Nothing is copied back to the caller, and there is no return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743815)]
        public virtual extern void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);

        /// <summary>
        /// Because these stubs do not preserve signatures, a failing HRESULT from the native object
        /// reaches managed code as an exception rather than as a return value. This holds for every
        /// member in both classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743816)]
        public virtual extern void Delete();

        /// <summary>
        /// The returned interface pointer is wrapped in a runtime callable wrapper typed as
        /// ZaldelixDictionary.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();

        /// <summary>
        /// RotateObjects carries DefaultParameterValue(true), so a C# caller that omits it sends
        /// true. The created copies come back as a ZaldelixSelectionSet.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809359)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint PointOnAxis, [In, Optional, DefaultParameterValue(true)] bool RotateObjects);

        /// <summary>
        /// GapBetweenLevels is Optional with no default value, so a C# caller that leaves it out
        /// sends 0. For example, ArrayRectangular(2, 3, 1, 10.0, 5.0) passes a level gap of 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);

        /// <summary>
        /// The result is typed as ZaldelixEntity, not as this mesh class. Reaching mesh-specific
        /// members on it needs a cast to the matching interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();

        /// <summary>
        /// Erase sits in the second DispId group with the editing and transform members. Its id
        /// differs from Delete's, so the two calls reach separate native entries.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809362)]
        public virtual extern void Erase();

        /// <summary>
        /// Both points are marshalled In and Out by reference. Read the results from MinPoint and
        /// MaxPoint after the call, not from a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809363)]
        public virtual extern void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MaxPoint);

        /// <summary>
        /// In a COM interface call, a bool is marshalled as a VARIANT_BOOL by default, since no
        /// MarshalAs overrides it here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809364)]
        public virtual extern void Highlight([In] bool HighlightFlag);

        /// <summary>
        /// IntersectingObject is marshalled as an IDispatch pointer, so the argument must be an
        /// object COM can expose through IDispatch. Option crosses as its underlying integer value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);

        /// <summary>
        /// MakeCopy defaults to true for C# callers that omit it, and the result is returned as a
        /// ZaldelixEntity interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);

        /// <summary>
        /// Takes three ZaldelixPoint interfaces where Mirror takes two, and MakeCopy uses the same
        /// default of true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point3, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);

        /// <summary>
        /// Takes two point interfaces and returns nothing, so any change is seen only on the native
        /// entity itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809368)]
        public virtual extern void Move([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2);

        /// <summary>
        /// RotationAngle is passed straight through as a double. No unit conversion happens in this
        /// wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809369)]
        public virtual extern void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);

        /// <summary>
        /// Takes two point interfaces plus an angle. Like Rotate, it only changes the native entity
        /// in place.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809370)]
        public virtual extern void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);

        /// <summary>
        /// ScaleFactor is passed through unchanged as a double, and this wrapper does no range
        /// check on it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809371)]
        public virtual extern void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);

        /// <summary>
        /// The matrix crosses as an interface pointer, so the caller has to supply a ZaldelixMatrix
        /// COM object rather than a managed array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809372)]
        public virtual extern void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldelixMatrix Matrix);

        /// <summary>
        /// Last member of the second DispId group. Its signature takes no arguments and returns
        /// nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809373)]
        public virtual extern void Update();
    }


    /// <summary>
    ///Zwcad多边形网类
    /// </summary>
    [Guid("B7B29492-7029-462E-B587-023253FD2A45")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class ZaldelixPolygonMeshClass : IIcadPolygonMesh, ZaldelixPolygonMesh {
        /// <summary>
        /// From here through Update, the members repeat the polyface class with the same DispIds
        /// and marshalling. Any id edited in one class has to keep matching the native interface
        /// just as in the other.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743813)]
        public virtual extern int _handitem();

        /// <summary>
        /// Same in-and-out VARIANT contract as GetXData in the polyface class: results are read
        /// from the ref variables after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743814)]
        public virtual extern void GetXData ([MarshalAs(UnmanagedType.BStr), In] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743815)]
        public virtual extern void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743816)]
        public virtual extern void Delete();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809359)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint PointOnAxis, [In, Optional, DefaultParameterValue(true)] bool RotateObjects);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809362)]
        public virtual extern void Erase();

        /// <summary>
        /// MinPoint and MaxPoint are filled through In and Out ref marshalling, so read them after
        /// the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809363)]
        public virtual extern void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MaxPoint);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809364)]
        public virtual extern void Highlight([In] bool HighlightFlag);

        /// <summary>
        /// IntersectingObject still has to be exposable as IDispatch for this call to marshal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point3, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809368)]
        public virtual extern void Move([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809369)]
        public virtual extern void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809370)]
        public virtual extern void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809371)]
        public virtual extern void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809372)]
        public virtual extern void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldelixMatrix Matrix);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809373)]
        public virtual extern void Update();

        /// <summary>
        /// Opens a third DispId group that only this class declares. The new vertices are handed
        /// over as one ZaldelixPoints interface, not as individual points.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610874896)]
        public virtual extern void AppendVertex([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoints Vertices);

        /// <summary>
        /// The pieces come back as a ZaldelixSelectionSet interface. Nothing in this wrapper
        /// changes or releases the original mesh object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610874897)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet Explode();
    }
}
