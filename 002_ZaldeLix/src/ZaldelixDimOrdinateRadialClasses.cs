/*
 * Declares two COM-imported classes in the ZaldeLix namespace. None of their methods has a managed
 * body: the runtime routes each extern InternalCall member to the matching member of the
 * underlying COM object, converting arguments as the MarshalAs attributes specify. Both classes
 * declare the same twenty methods with identical signatures and dispatch ids. They differ only in
 * their class Guid and in the pair of interfaces each implements. Creating either with new asks
 * COM for the object registered under that Guid, and every later call goes through the runtime
 * callable wrapper, so a failing HRESULT reaches the caller as an exception.
 */
namespace ZaldeLix {
  /// <summary>
  /// The Guid is the CLSID used when this class is created with new, and creation throws a
  /// COMException if nothing is registered under it. ClassInterface value 0 means no class
  /// interface is generated, so COM clients reach the object only through the two interfaces
  /// listed. DefaultMember names Handle as the member that late-bound callers get when they invoke
  /// the object without a member name.
  /// </summary>
  [System.Runtime.InteropServices.ComImport()]
  [System.Reflection.DefaultMember("Handle")]
  [System.Runtime.InteropServices.ClassInterface((System.Int16)0)]
  [System.Runtime.InteropServices.Guid("BCC6E66E-87F6-401A-A727-174CCB49A63E")]
  public class ZaldelixDimOrdinateClass : ZaldeLix.IIcadDimOrdinate, ZaldeLix.ZaldelixDimOrdinate {
    /// <summary>
    /// Returns a 32-bit integer straight from the COM object; with no MarshalAs on the return, the
    /// Int32 passes through unchanged. Its dispatch id is the one late-bound callers use, and the
    /// same id labels this member in the radial class.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610743813)]
    virtual public extern System.Int32 _handitem() ;
    
    /// <summary>
    /// AppName goes out as a BSTR. TypeArray and DataArray are marshaled as VARIANTs in both
    /// directions: whatever the caller holds is sent in, and after the call both variables are
    /// replaced by what the COM side wrote. For example, two null objects go in as empty VARIANTs
    /// and come back holding the returned values.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610743814)]
    virtual public extern void GetXData(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String AppName, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref System.Object TypeArray, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref System.Object DataArray) ;
    
    /// <summary>
    /// Uses the same VARIANT marshaling as GetXData but by value, so the arrays are only sent in
    /// and nothing is written back to the caller's variables. Managed arrays passed here are
    /// converted by the marshaler into SAFEARRAYs wrapped in VARIANTs.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610743815)]
    virtual public extern void SetXData(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object TypeArray, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object DataArray) ;
    
    /// <summary>
    /// Takes no arguments and returns nothing. Because the declaration has no PreserveSig, any
    /// failing HRESULT from the COM object is thrown as an exception rather than returned.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610743816)]
    virtual public extern void Delete() ;
    
    /// <summary>
    /// UnmanagedType.Interface on the return means the COM side hands back an interface pointer,
    /// which is wrapped as ZaldelixDictionary rather than arriving as an IDispatch or a VARIANT.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610743818)]
    virtual public extern ZaldeLix.ZaldelixDictionary GetExtensionDictionary() ;
    
    /// <summary>
    /// RotateObjects is optional with a default of true. A call such as ArrayPolar(6, angle,
    /// center, axisPoint) therefore sends true, and false must be written out. The two points
    /// travel as interface pointers, and the result comes back wrapped as ZaldelixSelectionSet.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809359)]
    virtual public extern ZaldeLix.ZaldelixSelectionSet ArrayPolar(
        [System.Runtime.InteropServices.InAttribute()] System.Int32 NumberOfObjects, 
        [System.Runtime.InteropServices.InAttribute()] System.Double IncludedAngle, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint CenterPoint, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint PointOnAxis, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(true)] System.Boolean RotateObjects) ;
    
    /// <summary>
    /// GapBetweenLevels is marked Optional with no DefaultParameterValue, so a C# caller who omits
    /// it sends default(double), which is 0.0. For example, ArrayRectangular(2, 3, 1, 5.0, 4.0)
    /// passes 0.0 as the sixth argument. The three counts are plain Int32 values and the gaps plain
    /// doubles, all passed by value.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809360)]
    virtual public extern ZaldeLix.ZaldelixSelectionSet ArrayRectangular(
        [System.Runtime.InteropServices.InAttribute()] System.Int32 NumberOfRows, 
        [System.Runtime.InteropServices.InAttribute()] System.Int32 NumberOfColumns, 
        [System.Runtime.InteropServices.InAttribute()] System.Int32 NumberOfLevels, 
        [System.Runtime.InteropServices.InAttribute()] System.Double GapBetweenRows, 
        [System.Runtime.InteropServices.InAttribute()] System.Double GapBetweenColumns, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] System.Double GapBetweenLevels) ;
    
    /// <summary>
    /// Returns the new object typed as the general ZaldelixEntity interface. A caller needing other
    /// members must cast the result, which queries the COM object for the requested interface.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809361)]
    virtual public extern ZaldeLix.ZaldelixEntity Copy() ;
    
    /// <summary>
    /// Takes no arguments and returns no result. Like every member here, it is dispatched through
    /// the COM object behind this wrapper, so calling it after the wrapper has been fully released
    /// with Marshal.ReleaseComObject throws InvalidComObjectException.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809362)]
    virtual public extern void Erase() ;
    
    /// <summary>
    /// Both points are in/out interface pointers. The references the caller passes are sent to the
    /// COM object, and afterwards MinPoint and MaxPoint hold whatever pointers it wrote back,
    /// wrapped as ZaldelixPoint, so the caller's original objects may be replaced.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809363)]
    virtual public extern void GetBoundingBox(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldeLix.ZaldelixPoint MinPoint, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldeLix.ZaldelixPoint MaxPoint) ;
    
    /// <summary>
    /// HighlightFlag goes in by value with the runtime's default Boolean marshaling, since no
    /// MarshalAs is given; nothing comes back.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809364)]
    virtual public extern void Highlight(
        [System.Runtime.InteropServices.InAttribute()] System.Boolean HighlightFlag) ;
    
    /// <summary>
    /// IntersectingObject is typed as object but marshaled as IDispatch, so the value passed has to
    /// be something that can be exposed through IDispatch. Option is the ZcIntersectOptions enum,
    /// sent as its underlying integer. The result arrives wrapped as ZaldelixPoints.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809365)]
    virtual public extern ZaldeLix.ZaldelixPoints IntersectWith(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] System.Object IntersectingObject, 
        [System.Runtime.InteropServices.InAttribute()] ZaldeLix.ZcIntersectOptions Option) ;
    
    /// <summary>
    /// MakeCopy defaults to true when a C# caller omits it, so Mirror(p1, p2) and Mirror(p1, p2,
    /// true) send the same value. The returned ZaldelixEntity comes back from the COM side as an
    /// interface pointer.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809366)]
    virtual public extern ZaldeLix.ZaldelixEntity Mirror(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point2, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(true)] System.Boolean MakeCopy) ;
    
    /// <summary>
    /// Takes three points instead of two, with the same optional MakeCopy flag defaulting to true.
    /// All three points must be objects that marshal as ZaldelixPoint interface pointers.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809367)]
    virtual public extern ZaldeLix.ZaldelixEntity Mirror3D(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point2, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point3, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(true)] System.Boolean MakeCopy) ;
    
    /// <summary>
    /// Point1 and Point2 are both in-only interface pointers, so the call never replaces the
    /// caller's point references. GetBoundingBox differs here, because its points are passed by
    /// ref.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809368)]
    virtual public extern void Move(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point2) ;
    
    /// <summary>
    /// RotationAngle is a double passed by value. Any meaning of its unit belongs to the COM
    /// object, and no conversion happens in this wrapper.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809369)]
    virtual public extern void Rotate(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint BasePoint, 
        [System.Runtime.InteropServices.InAttribute()] System.Double RotationAngle) ;
    
    /// <summary>
    /// Point1 and Point2 precede the angle, matching the COM signature position by position.
    /// Arguments are bound by position at the COM boundary, so reordering these parameters would
    /// change what the COM object receives.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809370)]
    virtual public extern void Rotate3D(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point2, 
        [System.Runtime.InteropServices.InAttribute()] System.Double RotationAngle) ;
    
    /// <summary>
    /// BasePoint goes as an interface pointer and ScaleFactor as a double, both by value. The
    /// wrapper does not check the factor, so zero or negative values reach the COM object
    /// unchanged.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809371)]
    virtual public extern void ScaleEntity(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint BasePoint, 
        [System.Runtime.InteropServices.InAttribute()] System.Double ScaleFactor) ;
    
    /// <summary>
    /// Only the ZaldelixMatrix interface pointer crosses the boundary; no array of matrix values is
    /// copied into the call.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809372)]
    virtual public extern void TransformBy(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixMatrix Matrix) ;
    
    /// <summary>
    /// The last of the twenty members; it has the highest dispatch id in this class, and the radial
    /// class's Update carries the same id.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809373)]
    virtual public extern void Update() ;
  }
  
  /// <summary>
  /// Declared like the ordinate class member for member, with the same dispatch ids, but under its
  /// own CLSID and implementing IIcadDimRadial and ZaldelixDimRadial instead. The two declarations
  /// are independent, so a signature change meant for both classes has to be made in each.
  /// </summary>
  [System.Runtime.InteropServices.ComImport()]
  [System.Runtime.InteropServices.ClassInterface((System.Int16)0)]
  [System.Reflection.DefaultMember("Handle")]
  [System.Runtime.InteropServices.Guid("BA21C70D-0053-45BE-B434-699E5C583875")]
  public class ZaldelixDimRadialClass : ZaldeLix.IIcadDimRadial, ZaldeLix.ZaldelixDimRadial {
    /// <summary>
    /// Returns the raw Int32 from the COM object under the same dispatch id as in the ordinate
    /// class, so late-bound code that calls by id reaches this member on either class.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610743813)]
    virtual public extern System.Int32 _handitem() ;
    
    /// <summary>
    /// Marshals exactly like the ordinate GetXData: a BSTR name goes in, and two VARIANTs are sent
    /// in and written back through ref.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610743814)]
    virtual public extern void GetXData(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String AppName, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref System.Object TypeArray, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref System.Object DataArray) ;
    
    /// <summary>
    /// These VARIANT parameters are by value, so nothing is copied back and the caller's variables
    /// are left as they were.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610743815)]
    virtual public extern void SetXData(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object TypeArray, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object DataArray) ;
    
    /// <summary>
    /// Returns void rather than an HRESULT, so a failure shows up as an exception, a COMException
    /// carrying the HRESULT unless the runtime maps it to a more specific type.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610743816)]
    virtual public extern void Delete() ;
    
    /// <summary>
    /// A null interface pointer from the COM side reaches the caller as null. Any other pointer is
    /// wrapped as ZaldelixDictionary.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610743818)]
    virtual public extern ZaldeLix.ZaldelixDictionary GetExtensionDictionary() ;
    
    /// <summary>
    /// NumberOfObjects is an Int32 and IncludedAngle a double, both passed by value. As in the
    /// ordinate class, leaving out RotateObjects sends true.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809359)]
    virtual public extern ZaldeLix.ZaldelixSelectionSet ArrayPolar(
        [System.Runtime.InteropServices.InAttribute()] System.Int32 NumberOfObjects, 
        [System.Runtime.InteropServices.InAttribute()] System.Double IncludedAngle, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint CenterPoint, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint PointOnAxis, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(true)] System.Boolean RotateObjects) ;
    
    /// <summary>
    /// Omitting the last argument passes 0.0 for GapBetweenLevels, so a non-zero level gap has to
    /// be supplied explicitly.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809360)]
    virtual public extern ZaldeLix.ZaldelixSelectionSet ArrayRectangular(
        [System.Runtime.InteropServices.InAttribute()] System.Int32 NumberOfRows, 
        [System.Runtime.InteropServices.InAttribute()] System.Int32 NumberOfColumns, 
        [System.Runtime.InteropServices.InAttribute()] System.Int32 NumberOfLevels, 
        [System.Runtime.InteropServices.InAttribute()] System.Double GapBetweenRows, 
        [System.Runtime.InteropServices.InAttribute()] System.Double GapBetweenColumns, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] System.Double GapBetweenLevels) ;
    
    /// <summary>
    /// The copy comes back as the base ZaldelixEntity interface. Casting it to another interface
    /// performs a QueryInterface on the COM object and throws InvalidCastException if that
    /// interface is not supported.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809361)]
    virtual public extern ZaldeLix.ZaldelixEntity Copy() ;
    
    /// <summary>
    /// Carries the same dispatch id as the ordinate Erase. It takes and returns nothing, so the
    /// only outcome the caller can see is an exception on failure.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809362)]
    virtual public extern void Erase() ;
    
    /// <summary>
    /// MinPoint and MaxPoint are in/out. Pass variables, even null ones, and read them after the
    /// call, since the marshaler overwrites them with the interface pointers the COM side returns.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809363)]
    virtual public extern void GetBoundingBox(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldeLix.ZaldelixPoint MinPoint, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldeLix.ZaldelixPoint MaxPoint) ;
    
    /// <summary>
    /// A single Boolean goes in by value with default marshaling, and nothing is returned.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809364)]
    virtual public extern void Highlight(
        [System.Runtime.InteropServices.InAttribute()] System.Boolean HighlightFlag) ;
    
    /// <summary>
    /// The object argument is converted to an IDispatch pointer before the call, and Option crosses
    /// as the enum's underlying integer.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809365)]
    virtual public extern ZaldeLix.ZaldelixPoints IntersectWith(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] System.Object IntersectingObject, 
        [System.Runtime.InteropServices.InAttribute()] ZaldeLix.ZcIntersectOptions Option) ;
    
    /// <summary>
    /// Two points go in as interface pointers, and MakeCopy defaults to true when omitted, matching
    /// the ordinate declaration.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809366)]
    virtual public extern ZaldeLix.ZaldelixEntity Mirror(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point2, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(true)] System.Boolean MakeCopy) ;
    
    /// <summary>
    /// Point1, Point2 and Point3 are all in-only interface pointers, and MakeCopy again defaults to
    /// true.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.InteropServices.DispId(1610809367)]
    virtual public extern ZaldeLix.ZaldelixEntity Mirror3D(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point2, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point3, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(true)] System.Boolean MakeCopy) ;
    
    /// <summary>
    /// Both points are sent as interface pointers by value, so the caller still holds the same
    /// point references after the call.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809368)]
    virtual public extern void Move(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point2) ;
    
    /// <summary>
    /// Sends BasePoint and then RotationAngle, in that order as in the ordinate class. The angle
    /// goes through as given, with no unit conversion here.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809369)]
    virtual public extern void Rotate(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint BasePoint, 
        [System.Runtime.InteropServices.InAttribute()] System.Double RotationAngle) ;
    
    /// <summary>
    /// Two points and an angle are forwarded positionally, and the wrapper does not validate their
    /// values.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809370)]
    virtual public extern void Rotate3D(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, 
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point2, 
        [System.Runtime.InteropServices.InAttribute()] System.Double RotationAngle) ;
    
    /// <summary>
    /// The scale factor crosses as a double exactly as supplied, and the base point as an interface
    /// pointer.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809371)]
    virtual public extern void ScaleEntity(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint BasePoint, 
        [System.Runtime.InteropServices.InAttribute()] System.Double ScaleFactor) ;
    
    /// <summary>
    /// Only the matrix's interface pointer crosses the boundary; the wrapper builds nothing from
    /// it.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809372)]
    virtual public extern void TransformBy(
        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldeLix.ZaldelixMatrix Matrix) ;
    
    /// <summary>
    /// Takes no arguments. As with every member here, the runtime forwards the call to the COM
    /// object behind this wrapper and turns a failing HRESULT into an exception.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispId(1610809373)]
    virtual public extern void Update() ;
  }
}
