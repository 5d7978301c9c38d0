using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Reflection;

namespace ZaldeLix
{
    /// <summary>
    /// ComImport with InternalCall members means the runtime forwards every call to the COM object,
    /// and no managed body exists. TypeLibType 4176 is 0x1050, which is FDispatchable | FDual |
    /// FHidden. DefaultMember "Handle" makes Handle the default member for late-bound callers. The
    /// runtime resolves the interface by its Guid, so changing the Guid breaks the binding.
    /// </summary>
    [ComImport]
    [TypeLibType(4176)]   // FDispatchable | FDual | FHidden : IDispatch
    [Guid("907BC1B2-7288-4A7C-A6CB-5F6A28258CC0")]
    [DefaultMember("Handle")]
    public interface IIcadDimOrdinate : IIcadDimension
    {
        /// <summary>
        /// On a dual interface, members are bound through the vtable in declaration order, and the
        /// DispId only matters for IDispatch callers. Reordering, inserting or removing members
        /// here shifts every later vtable slot and makes calls land on the wrong method. The
        /// DispIds run in two blocks, 1610743813 to 1610743818 and 1610809359 to 1610809373. Each
        /// DispId must stay paired with the method name shown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743813)]
        new int _handitem();

        /// [in]BSTRAppName     
        /// AppName in BSTR
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743814)]
        void GetXData([MarshalAs(UnmanagedType.BStr), In()] string AppName, [MarshalAs(UnmanagedType.Struct), Out(), In()] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), Out(), In()] ref object DataArray);

        /// [in]Variant TypeArray
        /// Arg=1, [in]Variant TypeArray
        /// [in]Variant DataArray
        /// Arg=2, [in]Variant DataArray
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
        void SetXData([MarshalAs(UnmanagedType.Struct), In()] object TypeArray, [MarshalAs(UnmanagedType.Struct), In()] object DataArray);

        /// <summary>
        /// Delete is declared without "new", so it hides nothing inherited from IIcadDimension and
        /// takes its own slot in this interface. The other members marked "new" re-declare base
        /// members so that this interface lists them with the same DispIds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743816)]
        void Delete();

        /// [retval][out]LPDISPATCH* ppObject
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixDictionary GetExtensionDictionary();

        /// [retval][out]LPDISPATCH* NewSelectionSet
        /// [in]DOUBLEIncludedAngle
        /// Arg=2, [in]DOUBLEIncludedAngle
        /// [in]LPDISPATCHCenterPoint
        /// Arg=3, [in]LPDISPATCHCenterPoint
        /// [in]LPDISPATCHPointOnAxis
        /// Arg=4, [in]LPDISPATCHPointOnAxis
        /// [in, optional]VARIANT_BOOLRotateObjects
        /// Arg=5, [in, optional]VARIANT_BOOLRotateObjects
        /// [in]longNumberOfObjects
        /// Arg=1, [in]longNumberOfObjects
        /// IcadDimOrdinate method ArrayPolar
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809359)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixSelectionSet ArrayPolar(int NumberOfObjects, double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint PointOnAxis, [In()] bool RotateObjects = true);

        /// [retval][out]LPDISPATCH* NewSelectionSet
        /// [in]DOUBLEGapBetweenColumns
        /// [in]DOUBLEGapBetweenRows
        /// [in]longNumberOfColumns
        /// Arg=2, [in]longNumberOfColumns
        /// [in]longNumberOfRows
        /// Arg=1, [in]longNumberOfRows
        /// [in, optional]DOUBLEGapBetweenLevels
        /// Arg=6, [in, optional]DOUBLEGapBetweenLevels
        /// IcadDimOrdinate method ArrayRectangular
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixSelectionSet ArrayRectangular(int NumberOfRows, int NumberOfColumns, int NumberOfLevels, double GapBetweenRows, double GapBetweenColumns, [Optional] double GapBetweenLevels);

        /// [retval][out]LPDISPATCH* pObject
        /// Arg=1, [retval][out]LPDISPATCH* pObject
        /// IcadDimOrdinate method Copy
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixEntity Copy();

        /// IcadDimOrdinate method Erase
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809362)]
        new void Erase();

        /// [in, out]LPDISPATCH* MinPoint
        /// Arg=1, [in, out]LPDISPATCH* MinPoint
        /// [in, out]LPDISPATCH* MaxPoint
        /// Arg=2, [in, out]LPDISPATCH* MaxPoint
        /// IcadDimOrdinate method GetBoundingBox
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809363)]
        new void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In(), Out()] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface), In(), Out()] ref ZaldelixPoint MaxPoint);

        /// [in]VARIANT_BOOLHighlightFlag
        /// Arg=1, [in]VARIANT_BOOLHighlightFlag
        /// IcadDimOrdinate method Highlight
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809364)]
        new void Highlight([In()] bool HighlightFlag);

        /// [retval][out]LPDISPATCH* pPoints
        /// Arg=3, [retval][out]LPDISPATCH* pPoints
        /// IcadDimOrdinate method IntersectWith
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixPoints IntersectWith([In(), MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, ZcIntersectOptions Option);

        /// [retval][out]LPDISPATCH* MirrorObj
        /// [in]LPDISPATCHPoint1
        /// Arg=1, [in]LPDISPATCHPoint1
        /// [in]LPDISPATCHPoint2
        /// Arg=2, [in]LPDISPATCHPoint2
        /// [in, optional]VARIANT_BOOLMakeCopy
        /// IcadDimOrdinate method Mirror
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point2, [In()] bool MakeCopy = true);

        /// [retval][out]LPDISPATCH* MirrorObj
        /// [in]LPDISPATCHPoint1
        /// Arg=1, [in]LPDISPATCHPoint1
        /// [in]LPDISPATCHPoint2
        /// Arg=2, [in]LPDISPATCHPoint2
        /// [in]LPDISPATCHPoint3
        /// Arg=3, [in]LPDISPATCHPoint3
        /// [in, optional]VARIANT_BOOLMakeCopy
        /// IcadDimOrdinate method Mirror3D
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point3, [In()] bool MakeCopy = true);

        /// [in]LPDISPATCH Point1
        /// Arg=1, [in]LPDISPATCH Point1
        /// [in]LPDISPATCH Point2
        /// Arg=2, [in]LPDISPATCH Point2
        /// IcadDimOrdinate method Move
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809368)]
        new void Move([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point2);

        /// [in]DOUBLERotationAngle
        /// Arg=2, [in]DOUBLERotationAngle
        /// [in]LPDISPATCHBasePoint
        /// Arg=1, [in]LPDISPATCHBasePoint
        /// IcadDimOrdinate method Rotate
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809369)]
        new void Rotate([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint BasePoint, double RotationAngle);

        /// [in]DOUBLERotationAngle
        /// Arg=3, [in]DOUBLERotationAngle
        /// [in]LPDISPATCHPoint1
        /// Arg=1, [in]LPDISPATCHPoint1
        /// [in]LPDISPATCHPoint2
        /// Arg=2, [in]LPDISPATCHPoint2
        /// IcadDimOrdinate method Rotate3D
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809370)]
        new void Rotate3D([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point2, double RotationAngle);

        /// [in]DOUBLEScaleFactor
        /// Arg=2, [in]DOUBLEScaleFactor
        /// [in]LPDISPATCHBasePoint
        /// Arg=1, [in]LPDISPATCHBasePoint
        /// IcadDimOrdinate method ScaleEntity
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809371)]
        new void ScaleEntity([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint BasePoint, double ScaleFactor);

        /// [in]LPDISPATCH Matrix
        /// Arg=1, [in]LPDISPATCH Matrix
        /// IcadDimOrdinate method TransformBy
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809372)]
        new void TransformBy([MarshalAs(UnmanagedType.Interface), In()] ZaldelixMatrix Matrix);

        /// IcadDimOrdinate method Update
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809373)]
        new void Update();

    }

    /// <summary>
    /// ComImport with InternalCall members means the runtime forwards every call to the COM object,
    /// and no managed body exists. TypeLibType 4176 is 0x1050, which is FDispatchable | FDual |
    /// FHidden. DefaultMember "Handle" makes Handle the default member for late-bound callers. The
    /// runtime resolves the interface by its Guid, so changing the Guid breaks the binding. This
    /// declaration repeats IIcadDimOrdinate member for member, so a change to one usually needs the
    /// same change in the other.
    /// </summary>
    [ComImport]
    [TypeLibType(4176)]   // FDispatchable | FDual | FHidden : IDispatch
    [Guid("6D67A773-436F-45D8-A8A0-B36F2F9C4EF7")]
    [DefaultMember("Handle")]
    public interface IIcadDimRadial : IIcadDimension
    {
        /// <summary>
        /// On a dual interface, members are bound through the vtable in declaration order, and the
        /// DispId only matters for IDispatch callers. Reordering, inserting or removing members
        /// here shifts every later vtable slot and makes calls land on the wrong method. The
        /// DispIds run in two blocks, 1610743813 to 1610743818 and 1610809359 to 1610809373. Each
        /// DispId must stay paired with the method name shown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743813)]
        new int _handitem();

        /// [in]BSTRAppName     
        /// AppName in BSTR
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743814)]
        void GetXData([MarshalAs(UnmanagedType.BStr), In()] string AppName, [MarshalAs(UnmanagedType.Struct), Out(), In()] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), Out(), In()] ref object DataArray);

        /// [in]Variant TypeArray
        /// Arg=1, [in]Variant TypeArray
        /// [in]Variant DataArray
        /// Arg=2, [in]Variant DataArray
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
        void SetXData([MarshalAs(UnmanagedType.Struct), In()] object TypeArray, [MarshalAs(UnmanagedType.Struct), In()] object DataArray);

        /// <summary>
        /// Delete is declared without "new", so it hides nothing inherited from IIcadDimension and
        /// takes its own slot in this interface. The other members marked "new" re-declare base
        /// members so that this interface lists them with the same DispIds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743816)]
        void Delete();

        /// [retval][out]LPDISPATCH* ppObject
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixDictionary GetExtensionDictionary();

        /// [retval][out]LPDISPATCH* NewSelectionSet
        /// [in]DOUBLEIncludedAngle
        /// Arg=2, [in]DOUBLEIncludedAngle
        /// [in]LPDISPATCHCenterPoint
        /// Arg=3, [in]LPDISPATCHCenterPoint
        /// [in]LPDISPATCHPointOnAxis
        /// Arg=4, [in]LPDISPATCHPointOnAxis
        /// [in, optional]VARIANT_BOOLRotateObjects
        /// Arg=5, [in, optional]VARIANT_BOOLRotateObjects
        /// [in]longNumberOfObjects
        /// Arg=1, [in]longNumberOfObjects
        /// IcadDimRadial method ArrayPolar
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809359)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixSelectionSet ArrayPolar(int NumberOfObjects, double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint PointOnAxis, [In()] bool RotateObjects = true);

        /// [retval][out]LPDISPATCH* NewSelectionSet
        /// [in]DOUBLEGapBetweenColumns
        /// [in]DOUBLEGapBetweenRows
        /// [in]longNumberOfColumns
        /// Arg=2, [in]longNumberOfColumns
        /// [in]longNumberOfRows
        /// Arg=1, [in]longNumberOfRows
        /// [in, optional]DOUBLEGapBetweenLevels
        /// Arg=6, [in, optional]DOUBLEGapBetweenLevels
        /// IcadDimRadial method ArrayRectangular
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixSelectionSet ArrayRectangular(int NumberOfRows, int NumberOfColumns, int NumberOfLevels, double GapBetweenRows, double GapBetweenColumns, [Optional] double GapBetweenLevels);

        /// [retval][out]LPDISPATCH* pObject
        /// Arg=1, [retval][out]LPDISPATCH* pObject
        /// IcadDimRadial method Copy
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixEntity Copy();

        /// IcadDimRadial method Erase
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809362)]
        new void Erase();

        /// [in, out]LPDISPATCH* MinPoint
        /// Arg=1, [in, out]LPDISPATCH* MinPoint
        /// [in, out]LPDISPATCH* MaxPoint
        /// Arg=2, [in, out]LPDISPATCH* MaxPoint
        /// IcadDimRadial method GetBoundingBox
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809363)]
        new void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In(), Out()] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface), In(), Out()] ref ZaldelixPoint MaxPoint);

        /// [in]VARIANT_BOOLHighlightFlag
        /// Arg=1, [in]VARIANT_BOOLHighlightFlag
        /// IcadDimRadial method Highlight
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809364)]
        new void Highlight([In()] bool HighlightFlag);

        /// [retval][out]LPDISPATCH* pPoints
        /// Arg=3, [retval][out]LPDISPATCH* pPoints
        /// IcadDimRadial method IntersectWith
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixPoints IntersectWith([In(), MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, ZcIntersectOptions Option);

        /// [retval][out]LPDISPATCH* MirrorObj
        /// [in]LPDISPATCHPoint1
        /// Arg=1, [in]LPDISPATCHPoint1
        /// [in]LPDISPATCHPoint2
        /// Arg=2, [in]LPDISPATCHPoint2
        /// [in, optional]VARIANT_BOOLMakeCopy
        /// IcadDimRadial method Mirror
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point2, [In()] bool MakeCopy = true);

        /// [retval][out]LPDISPATCH* MirrorObj
        /// [in]LPDISPATCHPoint1
        /// Arg=1, [in]LPDISPATCHPoint1
        /// [in]LPDISPATCHPoint2
        /// Arg=2, [in]LPDISPATCHPoint2
        /// [in]LPDISPATCHPoint3
        /// Arg=3, [in]LPDISPATCHPoint3
        /// [in, optional]VARIANT_BOOLMakeCopy
        /// IcadDimRadial method Mirror3D
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point3, [In()] bool MakeCopy = true);

        /// [in]LPDISPATCH Point1
        /// Arg=1, [in]LPDISPATCH Point1
        /// [in]LPDISPATCH Point2
        /// Arg=2, [in]LPDISPATCH Point2
        /// IcadDimRadial method Move
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809368)]
        new void Move([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point2);

        /// [in]DOUBLERotationAngle
        /// Arg=2, [in]DOUBLERotationAngle
        /// [in]LPDISPATCHBasePoint
        /// Arg=1, [in]LPDISPATCHBasePoint
        /// IcadDimRadial method Rotate
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809369)]
        new void Rotate([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint BasePoint, double RotationAngle);

        /// [in]DOUBLERotationAngle
        /// Arg=3, [in]DOUBLERotationAngle
        /// [in]LPDISPATCHPoint1
        /// Arg=1, [in]LPDISPATCHPoint1
        /// [in]LPDISPATCHPoint2
        /// Arg=2, [in]LPDISPATCHPoint2
        /// IcadDimRadial method Rotate3D
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809370)]
        new void Rotate3D([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint Point2, double RotationAngle);

        /// [in]DOUBLEScaleFactor
        /// Arg=2, [in]DOUBLEScaleFactor
        /// [in]LPDISPATCHBasePoint
        /// Arg=1, [in]LPDISPATCHBasePoint
        /// IcadDimRadial method ScaleEntity
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809371)]
        new void ScaleEntity([MarshalAs(UnmanagedType.Interface), In()] ZaldelixPoint BasePoint, double ScaleFactor);

        /// [in]LPDISPATCH Matrix
        /// Arg=1, [in]LPDISPATCH Matrix
        /// IcadDimRadial method TransformBy
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809372)]
        new void TransformBy([MarshalAs(UnmanagedType.Interface), In()] ZaldelixMatrix Matrix);

        /// IcadDimRadial method Update
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809373)]
        new void Update();

    }
}
