/*
 * Declares two COM-imported classes, one for angular dimensions and one for diametric dimensions,
 * with the same member set. Neither class has managed bodies: every method is extern with
 * InternalCall, so each call goes straight to the underlying COM object, and arguments and results
 * are converted by the MarshalAs attributes. Points, matrices, dictionaries and selection sets
 * cross the boundary as COM interface pointers, while XData arrays travel as VARIANTs. Creating a
 * class instance or casting a returned COM object to one lets callers use either implemented
 * interface.
 */
namespace ZaldeLix
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes the runtime create or wrap a COM object for that class id
    /// instead of running managed code. ClassInterfaceType.None means no class interface is
    /// generated, so callers reach members through the two listed interfaces. DefaultMember names
    /// Handle as the default member, though no Handle member is declared in this class.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("512A9FDE-B3FA-435A-9EFA-E36D699BAD0C")]
    [ComImport()]
    [DefaultMember("Handle")]
    public class ZaldelixDimAngularClass : IIcadDimAngular, ZaldelixDimAngular
    {
        /// <summary>
        /// The DispIds on this class must stay paired with their methods, because late-bound
        /// IDispatch callers select a member by these numbers and not by its name.
        /// </summary>
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int _handitem();

        /// <summary>
        /// AppName goes in as a BSTR. TypeArray and DataArray are VARIANTs marshaled in both
        /// directions, so the callee can replace what the caller's variables hold. Callers should
        /// read both arrays after the call returns.
        /// </summary>
        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetXData([In][MarshalAs(UnmanagedType.BStr)]string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)]ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)]ref object DataArray);

        /// <summary>
        /// Unlike GetXData, both arrays here are input-only VARIANTs and the method returns
        /// nothing, so any change to the arrays made on the COM side does not reach the caller.
        /// </summary>
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetXData([In][MarshalAs(UnmanagedType.Struct)]object TypeArray, [In][MarshalAs(UnmanagedType.Struct)]object DataArray);

        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete();

        /// <summary>
        /// The dictionary comes back as a COM interface pointer wrapped in a runtime callable
        /// wrapper rather than as a managed copy.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();

        /// <summary>
        /// RotateObjects defaults to true in C#, so callers that omit it pass true. The two points
        /// are interface pointers, not coordinate values.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809359)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In]int NumberOfObjects, [In]double IncludedAngle, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint CenterPoint, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint PointOnAxis, [In]bool RotateObjects = true);

        /// <summary>
        /// GapBetweenLevels is marked Optional but has no C# default value, unlike the bool
        /// defaults on ArrayPolar and Mirror. Because it is last, callers can leave it out.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809360)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In]int NumberOfRows, [In]int NumberOfColumns, [In]int NumberOfLevels, [In]double GapBetweenRows, [In]double GapBetweenColumns, [Optional][In]double GapBetweenLevels);

        /// <summary>
        /// The returned object is typed as the general entity interface. To use dimension-specific
        /// members, cast it to a more specific interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809361)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixEntity Copy();

        [DispId(1610809362)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Erase();

        /// <summary>
        /// Both points are ref interface pointers marshaled in both directions. The callee can
        /// assign new point objects, so after the call the caller's variables may refer to
        /// different objects than the ones passed in.
        /// </summary>
        [DispId(1610809363)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetBoundingBox([In][Out][MarshalAs(UnmanagedType.Interface)]ref ZaldelixPoint MinPoint, [In][Out][MarshalAs(UnmanagedType.Interface)]ref ZaldelixPoint MaxPoint);

        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Highlight([In]bool HighlightFlag);

        /// <summary>
        /// IntersectingObject is typed object but is marshaled as IDispatch, so it must be a COM
        /// object that exposes IDispatch. The ZcIntersectOptions value goes across as a plain enum.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809365)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixPoints IntersectWith([In][MarshalAs(UnmanagedType.IDispatch)]object IntersectingObject, [In]ZcIntersectOptions Option);

        /// <summary>
        /// MakeCopy defaults to true in C#. Leaving it out therefore asks for a copy, and the
        /// result is returned as an entity.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixEntity Mirror([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point2, [In]bool MakeCopy = true);

        /// <summary>
        /// Takes three points where Mirror takes two, and its MakeCopy defaults to true in the same
        /// way.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809367)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixEntity Mirror3D([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point2, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point3, [In]bool MakeCopy = true);

        /// <summary>
        /// Both points are input interface pointers. Nothing is returned, so any change shows only
        /// on this object.
        /// </summary>
        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Move([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point2);

        /// <summary>
        /// RotationAngle is passed through as a raw double, and this declaration does not convert
        /// its units.
        /// </summary>
        [DispId(1610809369)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Rotate([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint BasePoint, [In]double RotationAngle);

        /// <summary>
        /// Point1 and Point2 are passed together with the angle, where Rotate takes one base point.
        /// </summary>
        [DispId(1610809370)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Rotate3D([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point2, [In]double RotationAngle);

        /// <summary>
        /// ScaleFactor is passed through unchanged, and no range check is made on the managed side.
        /// </summary>
        [DispId(1610809371)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ScaleEntity([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint BasePoint, [In]double ScaleFactor);

        /// <summary>
        /// The matrix crosses as an interface pointer, so the callee works on the caller's matrix
        /// object instead of a copy.
        /// </summary>
        [DispId(1610809372)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TransformBy([In][MarshalAs(UnmanagedType.Interface)]ZaldelixMatrix Matrix);

        [DispId(1610809373)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Update();
    }

    /// <summary>
    /// Has the same attributes as the angular class but its own class id. That Guid selects which
    /// COM class the runtime creates or wraps, so each class must keep its own value.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("E823421E-AE58-47FE-B741-17C964D993C8")]
    [ComImport()]
    [DefaultMember("Handle")]
    public class ZaldelixDimDiametricClass : IIcadDimDiametric, ZaldelixDimDiametric
    {
        /// <summary>
        /// These DispIds match the angular class member for member. Late-bound code can therefore
        /// use the same ids on either dimension type.
        /// </summary>
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int _handitem();

        /// <summary>
        /// Marshals exactly as the angular class's GetXData: the BSTR name goes in, and the two
        /// in/out VARIANT arrays can be replaced by the callee.
        /// </summary>
        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetXData([In][MarshalAs(UnmanagedType.BStr)]string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)]ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)]ref object DataArray);

        /// <summary>
        /// Both arrays are input-only VARIANTs, so nothing written on the COM side comes back to
        /// the caller.
        /// </summary>
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetXData([In][MarshalAs(UnmanagedType.Struct)]object TypeArray, [In][MarshalAs(UnmanagedType.Struct)]object DataArray);

        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete();

        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();

        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809359)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In]int NumberOfObjects, [In]double IncludedAngle, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint CenterPoint, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint PointOnAxis, [In]bool RotateObjects = true);

        /// <summary>
        /// GapBetweenLevels is Optional with no C# default, as in the angular class.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809360)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In]int NumberOfRows, [In]int NumberOfColumns, [In]int NumberOfLevels, [In]double GapBetweenRows, [In]double GapBetweenColumns, [Optional][In]double GapBetweenLevels);

        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809361)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixEntity Copy();

        [DispId(1610809362)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Erase();

        /// <summary>
        /// MinPoint and MaxPoint are in/out interface pointers. Read them after the call, since the
        /// callee may replace them.
        /// </summary>
        [DispId(1610809363)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetBoundingBox([In][Out][MarshalAs(UnmanagedType.Interface)]ref ZaldelixPoint MinPoint, [In][Out][MarshalAs(UnmanagedType.Interface)]ref ZaldelixPoint MaxPoint);

        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Highlight([In]bool HighlightFlag);

        /// <summary>
        /// IntersectingObject must support IDispatch, because it is marshaled as an IDispatch
        /// pointer.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809365)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixPoints IntersectWith([In][MarshalAs(UnmanagedType.IDispatch)]object IntersectingObject, [In]ZcIntersectOptions Option);

        /// <summary>
        /// MakeCopy defaults to true when callers leave it out.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixEntity Mirror([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point2, [In]bool MakeCopy = true);

        /// <summary>
        /// MakeCopy defaults to true when callers leave it out, as in Mirror.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809367)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixEntity Mirror3D([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point2, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point3, [In]bool MakeCopy = true);

        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Move([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point2);

        [DispId(1610809369)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Rotate([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint BasePoint, [In]double RotationAngle);

        [DispId(1610809370)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Rotate3D([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint Point2, [In]double RotationAngle);

        /// <summary>
        /// ScaleFactor reaches the COM object unvalidated.
        /// </summary>
        [DispId(1610809371)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ScaleEntity([In][MarshalAs(UnmanagedType.Interface)]ZaldelixPoint BasePoint, [In]double ScaleFactor);

        /// <summary>
        /// The matrix is passed by interface pointer, not as a copied value.
        /// </summary>
        [DispId(1610809372)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TransformBy([In][MarshalAs(UnmanagedType.Interface)]ZaldelixMatrix Matrix);

        [DispId(1610809373)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Update();
    }
}
