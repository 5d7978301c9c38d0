/*
 * Declares runtime-callable wrapper classes for COM coclasses: a layer, a lightweight polyline, a
 * hyperlink collection and its items, and a hatch. No member has a managed body. Each extern
 * method is InternalCall with the Runtime code type, so the CLR forwards the call to the
 * underlying COM object. Strings go across as BSTR, object values as VARIANT and object arguments
 * as interface pointers. The classes share no state. The polyline and hatch repeat the same entity
 * members under the same DispIds, and the layer carries the first five of those members with
 * matching DispIds too.
 */
namespace ZaldeLix
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;


    /// <summary>
    /// ComImport with this Guid ties the class to the COM class of that CLSID, so constructing it
    /// asks COM for the object instead of running managed code. ClassInterfaceType.None means no
    /// class interface is generated, and members are reached through IIcadLayer and ZaldelixLayer.
    /// Of the classes here only this one carries TypeLibType FCanCreate. DefaultMember points
    /// late-bound callers at Handle.
    /// </summary>
    [Guid("CFD2525A-CE72-4F4F-9339-1492D351EEFE"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), DefaultMember("Handle"), ComImport]
    public class ZaldelixLayerClass : IIcadLayer, ZaldelixLayer
    {
        /// <summary>
        /// The DispId must match the identifier the COM type exposes, or a late-bound call reaches
        /// a different member. Because PreserveSig is not set, a failing HRESULT from any of these
        /// calls surfaces as a managed exception rather than a return code.
        /// </summary>
        [DispId(1610743813), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _handitem();
        /// <summary>
        /// AppName goes out as a BSTR. TypeArray and DataArray are VARIANTs marshalled in both
        /// directions, so what the caller passes in may be replaced by what the COM object writes
        /// back. Results are read from the ref arguments, since nothing is returned.
        /// </summary>
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), Out, In] ref object DataArray);
        /// <summary>
        /// Takes the same kind of VARIANT pair that GetXData fills, but in only, so nothing the COM
        /// object does to the arrays is copied back to the caller.
        /// </summary>
        [DispId(1610743815), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);
        [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
        /// <summary>
        /// The returned interface pointer is wrapped as ZaldelixDictionary, and a null pointer from
        /// COM arrives as null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
    }

    /// <summary>
    /// Same wrapper pattern as the layer class, without FCanCreate or DefaultMember. It adds the
    /// entity members and the vertex, bulge and width members, all forwarded to COM through
    /// IIcadLightWeightPolyline and ZaldelixLWPolyline.
    /// </summary>
    [Guid("82843E19-D937-4F72-9976-0A0688816115"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class ZaldelixLWPolylineClass : IIcadLightWeightPolyline, ZaldelixLWPolyline
    {
        [DispId(1610743813), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _handitem();
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct), Out, In] ref object TypeArray, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743815)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);
        [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects has a default of true, so a C# caller who omits it sends true. The two
        /// points travel as interface pointers, and the result is the selection set COM returns,
        /// wrapped.
        /// </summary>
        [DispId(1610809359), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is marked Optional with no default value, so a C# caller who leaves it
        /// out passes 0.0. For example, ArrayRectangular(2, 3, 1, 5.0, 4.0) sends a level gap of
        /// 0.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809362)]
        public virtual extern void Erase();
        /// <summary>
        /// Both points are interface pointers passed in and out, so the variables the caller
        /// supplies are overwritten with whatever point objects COM hands back. The box is reported
        /// only through these refs.
        /// </summary>
        [DispId(1610809363), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(1610809364), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectingObject is typed as object but marshalled as IDispatch, so the marshaller
        /// needs a value it can expose through IDispatch. Option crosses as the enum's integer
        /// value.
        /// </summary>
        [DispId(1610809365), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true for callers who omit it. The returned entity is whatever
        /// interface COM gives back, wrapped as ZaldelixEntity.
        /// </summary>
        [DispId(1610809366), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        /// <summary>
        /// Takes three interface-pointer points plus the same MakeCopy default of true that Mirror
        /// uses.
        /// </summary>
        [DispId(1610809367), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(1610809368), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2);
        /// <summary>
        /// BasePoint is an interface pointer and RotationAngle a double passed by value. No
        /// conversion of the angle happens on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809369)]
        public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(1610809370), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(1610809371), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        /// <summary>
        /// The matrix is passed as an interface pointer, so the caller must supply a ZaldelixMatrix
        /// backed by a COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809372)]
        public virtual extern void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809373)]
        public virtual extern void Update();
        /// <summary>
        /// Index is a plain int passed by value. Which positions are accepted is decided by the COM
        /// object, and a rejected call comes back as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610874898)]
        public virtual extern void AddVertex([In] int Index, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point);
        [DispId(1610874899), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet Explode();
        /// <summary>
        /// The bulge is the method's return value, unlike the widths, which GetWidth returns
        /// through ref arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610874900)]
        public virtual extern double GetBulge([In] int Index);
        /// <summary>
        /// Widths come back through the two ref doubles, marshalled in and out. C# requires them to
        /// be assigned before the call, and they hold the results afterwards.
        /// </summary>
        [DispId(1610874901), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetWidth([In] int Index, [In, Out] ref double StartWidth, [In, Out] ref double EndWidth);
        /// <summary>
        /// Offset takes one double by value and returns a selection set, not a single entity, so
        /// callers handle the result as a collection.
        /// </summary>
        [DispId(1610874902), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet Offset([In] double Offset);
        [DispId(1610874903), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetBulge([In] int Index, [In] double Bulge);
        /// <summary>
        /// SetWidth names its index SegmentIndex where GetWidth uses Index. Both are plain ints
        /// forwarded unchanged. Unlike GetWidth, the widths here are passed by value, so nothing is
        /// written back.
        /// </summary>
        [DispId(1610874904), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetWidth([In] int SegmentIndex, [In] double StartWidth, [In] double EndWidth);
    }

    /// <summary>
    /// Collection wrapper exposing Add and Item, both returning wrapped ZaldelixHyperlink
    /// interfaces. It follows the same ComImport and ClassInterfaceType.None pattern.
    /// </summary>
    [Guid("EA1C6456-ABE1-4BED-B113-4D9CE690080F"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class ZaldelixHyperlinksClass : IIcadHyperlinks, ZaldelixHyperlinks
    {
        /// <summary>
        /// strName is marshalled as a BSTR, and the new item comes back as an interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixHyperlink Add([MarshalAs(UnmanagedType.BStr), In] string strName);
        /// <summary>
        /// Index is passed by value as an int. The range it may take is set by the COM collection,
        /// and an index it rejects raises an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixHyperlink Item([In] int Index);
    }

    /// <summary>
    /// Declares only Delete. Its DispId differs from the Delete on the layer, polyline and hatch
    /// classes, so the identifier belongs to IIcadHyperlink and cannot be copied from those blocks.
    /// </summary>
    [Guid("1A6F9E0D-AAD6-461C-A3EA-ACA8B339661F"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class ZaldelixHyperlinkClass : IIcadHyperlink, ZaldelixHyperlink
    {
        [DispId(1610743815), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
    }

    /// <summary>
    /// Like the layer class, it names Handle as DefaultMember, but without FCanCreate. Besides the
    /// shared object and entity members, it adds the pattern and boundary members at the end.
    /// </summary>
    [Guid("47E22211-0919-4563-8DB5-135331EF2410"), ClassInterface(ClassInterfaceType.None), ComImport, DefaultMember("Handle")]
    public class ZaldelixHatchClass : IIcadHatch, ZaldelixHatch
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743813)]
        public virtual extern int _handitem();
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct), Out, In] ref object TypeArray, [Out, MarshalAs(UnmanagedType.Struct), In] ref object DataArray);
        [DispId(1610743815), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);
        [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// Same signature, defaults and DispId as the polyline's ArrayPolar. RotateObjects sends
        /// true when omitted.
        /// </summary>
        [DispId(1610809359), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// As on the polyline, an omitted GapBetweenLevels is sent as 0.0 because the parameter is
        /// Optional with no default value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [Optional, In] double GapBetweenLevels);
        [DispId(1610809361), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();
        [DispId(1610809362), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Erase();
        /// <summary>
        /// Both corner points are overwritten through the in/out refs with the objects COM returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809363)]
        public virtual extern void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [Out, In, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(1610809364), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// The intersecting object must be something the marshaller can pass as IDispatch, exactly
        /// as on the polyline.
        /// </summary>
        [DispId(1610809365), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [DispId(1610809367), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(1610809368), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2);
        [DispId(1610809369), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(1610809370), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809371)]
        public virtual extern void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610809372)]
        public virtual extern void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [DispId(1610809373), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Update();
        /// <summary>
        /// Type crosses as the enum's integer value and PatternName as a BSTR.
        /// </summary>
        [DispId(1610874898), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetPattern([In] ZcHatchType Type, [MarshalAs(UnmanagedType.BStr), In] string PatternName);
        /// <summary>
        /// The selection set and the point collection are passed as interface pointers, so both
        /// must be COM-backed objects such as those these wrappers return.
        /// </summary>
        [DispId(1610874899), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ApplyHatch([MarshalAs(UnmanagedType.Interface), In] ZaldelixSelectionSet ObjectsToHatch, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoints SeedPoints);
        /// <summary>
        /// The two loop members use DispIds 1 and 2, outside the numbering the other members
        /// follow. ObjectList is marshalled as a VARIANT, so the caller passes a value that
        /// converts to one, such as an array.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AppendInnerLoop([In, MarshalAs(UnmanagedType.Struct)] object ObjectList);
        /// <summary>
        /// Same VARIANT marshalling as AppendInnerLoop. At this level the two differ only in name
        /// and DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        public virtual extern void AppendOuterLoop([In, MarshalAs(UnmanagedType.Struct)] object ObjectList);
    }
}
