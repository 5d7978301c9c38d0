/*
 * Declares two COM interfaces, one for angular and one for diametric dimensions, through which
 * managed code calls dimension entities held by a native host. Both list the same members with the
 * same dispatch identifiers. Neither has a managed implementation: the runtime routes every call
 * to the COM object behind the reference. It marshals strings as BSTRs, geometry arguments and
 * results as interface pointers, and extended data as VARIANTs. Callers get a reference from the
 * host and cast it to one of these types; the cast throws InvalidCastException if the object does
 * not support that interface's Guid.
 */
namespace ZaldeLix
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with a Guid makes this a description of an existing COM interface, so a cast asks
    /// the object for this identifier. Member order below fixes the vtable slots, so inserting,
    /// removing or reordering members sends later calls to the wrong native method. DefaultMember
    /// makes reflection and late-bound default lookups resolve to a member named Handle.
    /// </summary>
    [ComImport]
    [Guid("29C1D8EB-4F48-4F96-8A27-507DBC40B8D6"), TypeLibType((short) 0x1050)]
    [DefaultMember("Handle")]
    public interface IIcadDimAngular : IIcadDimension
    {
        /// <summary>
        /// InternalCall means there is no managed body; the call is forwarded to the COM object.
        /// The DispId is the identifier that late-bound IDispatch callers use to reach the same
        /// member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743813)]
        int _handitem();
        /// <summary>
        /// Both arrays are VARIANTs passed by reference and marshalled in and out, so after the
        /// call they hold whatever the host wrote. Check their runtime type before casting.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743814)]
        void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Unlike GetXData, this has no application name, and both VARIANTs travel one way only, so
        /// nothing is handed back through them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
        void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743816)]
        void Delete();
        /// <summary>
        /// The DispId skips one value after Delete, so identifiers are read as declared. Keep them
        /// equal to the host's dispatch table rather than renumbering them into a sequence.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects defaults to true, so C# callers that omit it get true filled in at compile
        /// time. The result arrives as a selection set interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809359)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is marked Optional with no default value, unlike the bool defaults
        /// elsewhere. What reaches the host when it is omitted depends on how the calling language
        /// fills such parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809362)]
        void Erase();
        /// <summary>
        /// Both points are in/out references, so the host may replace the pointers passed in. Read
        /// the results from the variables after the call, not from objects held before it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809363)]
        void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809364)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// The other entity is marshalled as a bare IDispatch pointer, so any COM object exposing
        /// IDispatch satisfies this signature. Whether it can be intersected is decided by the
        /// host.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([In][MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true when omitted in C#; the returned interface is whatever entity
        /// the host hands back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809368)]
        void Move([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809369)]
        void Rotate([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809370)]
        void Rotate3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809371)]
        void ScaleEntity([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809372)]
        void TransformBy([In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809373)]
        void Update();
    }

    /// <summary>
    /// Has the same member list and DispIds as IIcadDimAngular but its own Guid, so late-bound
    /// calls by identifier reach the same numbers on both. Early-bound calls go through each
    /// interface's own vtable.
    /// </summary>
    [ComImport]
    [Guid("BDC072F6-A356-4759-8C83-700F21242A8D"), TypeLibType((short) 0x1050)]
    [DefaultMember("Handle")]
    public interface IIcadDimDiametric : IIcadDimension
    {
        /// <summary>
        /// Changing one interface's list does not carry over to the other. Each list must keep the
        /// slot order of its own native interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743813)]
        int _handitem();
        /// <summary>
        /// Same by-reference VARIANT contract as the angular GetXData; check the runtime type of
        /// each array after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743814)]
        void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
        void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743816)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809359)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// As in the angular interface, GapBetweenLevels has no declared default, while the bool
        /// parameters in ArrayPolar, Mirror and Mirror3D default to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809362)]
        void Erase();
        /// <summary>
        /// The min and max arguments may come back as different interface pointers than the ones
        /// passed in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809363)]
        void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809364)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectWith accepts any IDispatch object here too; the host decides whether the object
        /// can be intersected.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([In][MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809368)]
        void Move([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809369)]
        void Rotate([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809370)]
        void Rotate3D([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809371)]
        void ScaleEntity([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809372)]
        void TransformBy([In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        /// <summary>
        /// Update is the last slot, so a member added after it takes the next vtable position and
        /// must match the native interface's order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610809373)]
        void Update();
    }
}
