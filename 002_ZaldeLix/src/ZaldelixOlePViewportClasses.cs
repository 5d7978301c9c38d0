/*
 * Declares two COM-imported classes that hold no managed state. Each method is virtual extern with
 * InternalCall, so the runtime sends every call to the underlying COM object, and DispId fixes the
 * identifier used for late-bound dispatch. Creating either class with new asks COM for the object
 * registered under that class's Guid. ZaldelixPViewportClass repeats every member of
 * ZaldelixOleClass with the same signatures and DispIds, then adds five members in the 0x6004
 * range. The marshaling attributes decide how strings, VARIANTs, interface pointers and
 * by-reference doubles cross the boundary.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    #region ZaldelixOle Members

    /// <summary>
    /// ClassInterfaceType.None stops a class interface from being generated, so clients reach these
    /// members only through IIcadOle and ZaldelixOle. DefaultMember names Handle as the member that
    /// default-member lookups resolve to.
    /// </summary>
    [ComImport, DefaultMember("Handle"), Guid("3B448C2A-BD97-4438-97CF-7894C98E2B6C"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixOleClass : IIcadOle, ZaldelixOle
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        public virtual extern int _handitem();
        /// <summary>
        /// AppName goes out as a BSTR. TypeArray and DataArray are marshaled as VARIANTs in both
        /// directions, so the caller must pass variables, and whatever the COM side places in them
        /// is copied back into those variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName,[In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray,[In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// The arrays go in by value as input-only VARIANTs, so nothing is copied back. Unlike
        /// GetXData, there is no AppName parameter here.
        /// </summary>
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray,[In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)]
        public virtual extern void Delete();
        /// <summary>
        /// The returned interface pointer comes back wrapped as a ZaldelixDictionary runtime
        /// callable wrapper, not as a raw pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000A)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
		// Other Methods
		[DispId(0x6003000F), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
		/// <summary>
		/// GapBetweenLevels is marked Optional with no default value, unlike the Boolean flags on
		/// ArrayPolar and Mirror. This lets a caller omit it, for example when NumberOfLevels is 1.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
		/// <summary>
		/// The DispIds in this block run in order from 0x6003000F to 0x6003001D with no gaps, one
		/// per member, so each name maps to a distinct late-bound identifier.
		/// </summary>
		[DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Copy();
		[DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Erase();
		/// <summary>
		/// Both points are passed by reference as interface pointers in both directions. The caller
		/// supplies variables, and the pointers held in them after the call are whatever the COM
		/// side returns.
		/// </summary>
		[DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030014)]
		public virtual extern void Highlight([In] bool HighlightFlag);
		/// <summary>
		/// IntersectingObject is marshaled as IDispatch rather than as a typed interface, so any
		/// object exposing IDispatch can be passed. Option is a ZcIntersectOptions enum value
		/// passed by value.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
		/// <summary>
		/// MakeCopy defaults to true, so a C# caller that omits it gets the copying behaviour.
		/// Passing false must be done explicitly.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030016)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
		/// <summary>
		/// Mirror3D takes three points where Mirror takes two. It shares the same MakeCopy default
		/// of true.
		/// </summary>
		[DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
		/// <summary>
		/// The two points are passed as input-only interface pointers, and nothing is returned to
		/// the caller.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030018)]
		public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
		public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
		/// <summary>
		/// Rotate3D takes two points plus an angle, where Rotate takes one base point plus an
		/// angle. The angle is passed as a plain double.
		/// </summary>
		[DispId(0x6003001A), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
		[DispId(0x6003001B), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
		/// <summary>
		/// The matrix goes in as an input-only ZaldelixMatrix interface pointer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001C)]
		public virtual extern void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
		/// <summary>
		/// Update's DispId 0x6003001D shares its low word with Display's 0x6004001D further down.
		/// The two stay distinct only because their high words, 0x6003 and 0x6004, differ.
		/// </summary>
		[DispId(0x6003001D), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Update();
    }

    #endregion
    
    #region ZaldelixPViewport Members

    /// <summary>
    /// Carries a different Guid from ZaldelixOleClass, so new creates a different registered COM
    /// object. It is reached through IIcadPViewport and ZaldelixPViewport.
    /// </summary>
    [ComImport, DefaultMember("Handle"), ClassInterface(ClassInterfaceType.None), Guid("E83905BD-3025-4A8F-A574-AB0C3B390C77")]
    public class ZaldelixPViewportClass : IIcadPViewport, ZaldelixPViewport
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        public virtual extern int _handitem();
        /// <summary>
        /// Same marshaling as in ZaldelixOleClass. Here the attribute order differs, but the DispId
        /// values are identical, and only the values matter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName,[In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray,[In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020007)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray,[In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000A)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
		// Other Methods
		[DispId(0x6003000F), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
		/// <summary>
		/// This block repeats ZaldelixOleClass's 0x6003000F to 0x6003001D range one-for-one. Any
		/// DispId change there must be mirrored here to keep both classes consistent.
		/// </summary>
		[DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Copy();
		[DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Erase();
		[DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030014)]
		public virtual extern void Highlight([In] bool HighlightFlag);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030016)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
		[DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030018)]
		public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
		public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
		[DispId(0x6003001A), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
		[DispId(0x6003001B), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001C)]
		public virtual extern void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
		[DispId(0x6003001D), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Update();
		/// <summary>
		/// This starts the five members found only in this class, with DispIds 0x6004001D through
		/// 0x60040021. Status is passed as a Boolean input.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004001D)]
		public virtual extern void Display([In] bool Status);
		/// <summary>
		/// Both doubles are passed by reference in both directions. For example, a caller declares
		/// two double variables, passes them with ref, and reads the spacing values copied back
		/// after the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004001E)]
		public virtual extern void GetGridSpacing([In, Out] ref double Xspacing, [In, Out] ref double Yspacing);
		/// <summary>
		/// Same by-reference pattern as GetGridSpacing, on the next DispId, 0x6004001F.
		/// </summary>
		[DispId(0x6004001F), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetSnapSpacing([In, Out] ref double Xspacing, [In, Out] ref double Yspacing);
		/// <summary>
		/// Set counterpart to GetGridSpacing. Both values are input-only doubles passed by value,
		/// so nothing comes back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040020)]
		public virtual extern void SetGridSpacing([In] double Xspacing, [In] double Yspacing);
		/// <summary>
		/// Set counterpart to GetSnapSpacing, on the last DispId, 0x60040021. Both values go in by
		/// value.
		/// </summary>
		[DispId(0x60040021), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetSnapSpacing([In] double Xspacing, [In] double Yspacing);
    }

    #endregion
}
