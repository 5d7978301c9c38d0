/*
 * Declares, for .NET callers, a COM collection of drawing entities held by an unmanaged server.
 * The collection can be enumerated or indexed, and a long run of Add, Insert and Attach factory
 * methods builds a new entity from points, vectors, sizes, angles and strings, then returns it as
 * a typed wrapper. No member has a managed body. Each call goes through COM interop to the object
 * behind the interface, so no argument is checked here beyond marshaling. Points, point lists and
 * vectors are COM interfaces themselves, so a caller must obtain those objects first and then pass
 * them to these methods.
 */
namespace ZaldeLix {
    /// <summary>
    /// The runtime never creates an object of this interface itself. It only casts an existing COM
    /// object to it and queries that object for the GUID given next, so the id must match the one
    /// the server exposes or the cast fails with InvalidCastException. With no InterfaceType
    /// attribute the interface counts as dual, so the declared methods take vtable slots after the
    /// IUnknown and IDispatch slots, in the order written. Moving, inserting or removing a member
    /// shifts every later slot. DefaultMember names Item for reflection and late binding, but C#
    /// sees no indexer and must call Item explicitly.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("A1BA154C-CD5F-4DBA-BA0E-7FB7C65E6DF2")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]        
    [global::System.Reflection.DefaultMemberAttribute("Item")]
    public interface IIcadEntities : global::System.Collections.IEnumerable {
        /// <summary>
        /// GetEnumerator is declared again here, although IEnumerable already has it, so that it
        /// takes the first method slot and carries dispatch id -4, the standard COM id for a
        /// collection's enumerator. The custom marshaler wraps the IEnumVARIANT that the server
        /// returns in a managed IEnumerator, which is what lets foreach walk the entities. Each
        /// element arrives as object and must be cast. The marshaler is found by its
        /// assembly-qualified name, so that assembly must load at run time or the call throws.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(-4)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        global::System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Dispatch id 0 makes this the value member of the COM object, which matches the
        /// DefaultMember attribute on the interface, so late-bound code can write the collection
        /// followed by an index in parentheses. The result is marshaled as an IDispatch pointer and
        /// arrives as a plain object, so the caller must cast it to the entity interface it
        /// expects. Index crosses as a 32-bit integer. Nothing here fixes whether counting starts
        /// at zero or what an out-of-range index does; that is decided behind the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object Item([global::System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// From here on, each factory's dispatch id is one above the previous one. They run without
        /// gaps from 1610743813 here to 1610743858 on AddMLine, 46 members in all, and late-bound
        /// callers depend on those ids. Point4 carries the Optional attribute, so a C# caller may
        /// pass only three points. This declaration does not decide what face results in that case.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DFace Add3DFace([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point3, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point4);

        /// <summary>
        /// M and N cross as plain 32-bit integers, and the vertices arrive as one points object.
        /// Nothing on this side compares the two counts with the number of points held in that
        /// object, so a mismatch reaches the server unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixPolygonMesh Add3DMesh([global::System.Runtime.InteropServices.InAttribute()] int M, [global::System.Runtime.InteropServices.InAttribute()] int N, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);

        /// <summary>
        /// The whole vertex sequence is one points object rather than an array, so the caller fills
        /// that collection before the call. The result already has the 3D polyline wrapper type and
        /// needs no cast, unlike Item.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DPolyline Add3DPoly([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);

        /// <summary>
        /// Radius and both angles are forwarded exactly as given. The interface states no angle
        /// unit, so the caller must match the one the server expects. A zero or negative radius is
        /// neither rejected nor adjusted on this side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixArc AddArc([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [global::System.Runtime.InteropServices.InAttribute()] double Radius, [global::System.Runtime.InteropServices.InAttribute()] double StartAngle, [global::System.Runtime.InteropServices.InAttribute()] double EndAngle);

        /// <summary>
        /// Prompt, Tag and Value each cross as a BSTR, so every .NET string is copied into a
        /// COM-allocated string for the duration of the call, and a null string is sent as a null
        /// BSTR. Mode is an enum sent as its underlying integer, so a value cast from an integer
        /// outside the declared members is not stopped by the marshaler.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixAttribute AddAttribute([global::System.Runtime.InteropServices.InAttribute()] double Height, [global::System.Runtime.InteropServices.InAttribute()] ZcAttributeMode Mode, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Tag, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);

        /// <summary>
        /// AddBox returns the general solid interface rather than a box-specific type. So do ten
        /// other methods: AddCone, AddCylinder, AddSphere, AddTorus, AddWedge, the two elliptical
        /// solids, both extrusions and AddRevolvedSolid. Code that later needs to know which
        /// primitive it made must track that itself.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddBox([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Origin, [global::System.Runtime.InteropServices.InAttribute()] double Length, [global::System.Runtime.InteropServices.InAttribute()] double Width, [global::System.Runtime.InteropServices.InAttribute()] double Height);

        /// <summary>
        /// Only a centre point and a radius cross the boundary. No plane or normal is passed with
        /// this call, so the circle's orientation does not come from these arguments.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixCircle AddCircle([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [global::System.Runtime.InteropServices.InAttribute()] double Radius);

        /// <summary>
        /// The centre and two sizes are forwarded unchanged. Unlike AddEllipticalCone further down,
        /// this call takes a single base radius, and the result is again the general solid
        /// interface.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddCone([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [global::System.Runtime.InteropServices.InAttribute()] double BaseRadius, [global::System.Runtime.InteropServices.InAttribute()] double Height);

        /// <summary>
        /// This call has the same shape as AddCone, with Radius in place of BaseRadius. The two
        /// differ only in name, dispatch id and vtable slot, so swapping their declarations would
        /// silently send each call to the other server method.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddCylinder([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [global::System.Runtime.InteropServices.InAttribute()] double Radius, [global::System.Runtime.InteropServices.InAttribute()] double Height);

        /// <summary>
        /// The parameter list is identical to AddDimAngular two members below: four required
        /// points, with the vertex first and the text location last. Only the dispatch id and slot
        /// tell the two apart, so their relative order must be kept.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixDim3PointAngular AddDim3PointAngular([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint TextLocation);

        /// <summary>
        /// Both extension points and the text location are required point interfaces. No measured
        /// value or text string is passed in, so what the dimension shows is not supplied by this
        /// call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixDimAligned AddDimAligned([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint TextLocation);

        /// <summary>
        /// Argument order matters: the vertex comes first, then the two end points, then the text
        /// location. All four points are required and travel as interface pointers; none may be
        /// omitted.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixDimAngular AddDimAngular([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint TextLocation);

        /// <summary>
        /// LeaderLength is the only number in the call and is sent as a double with no range check
        /// on this side. Both chord points are required interfaces.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixDimDiametric AddDimDiametric([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint FarChordPoint, [global::System.Runtime.InteropServices.InAttribute()] double LeaderLength);

        /// <summary>
        /// UseXAxis has no MarshalAs attribute, so under the default for COM interface methods it
        /// crosses as a VARIANT_BOOL, where true becomes -1 and false 0. The first point parameter
        /// is named DefintionPoint, and named-argument callers must spell it that way.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixDimOrdinate AddDimOrdinate([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint DefintionPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint LeaderEndPoint, [global::System.Runtime.InteropServices.InAttribute()] bool UseXAxis);

        /// <summary>
        /// The shape mirrors AddDimDiametric, with a centre and one chord point in place of two
        /// chord points and the same double leader length. The two are separate server calls with
        /// different dispatch ids and different returned wrapper types.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixDimRadial AddDimRadial([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [global::System.Runtime.InteropServices.InAttribute()] double LeaderLength);

        /// <summary>
        /// Rotation follows three points and is forwarded as a raw double. As with every angle in
        /// this interface, no unit is stated, so the caller must use the unit the server expects.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixDimRotated AddDimRotated([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint DimLineLocation, [global::System.Runtime.InteropServices.InAttribute()] double Rotation);

        /// <summary>
        /// MajorAxis is a vector interface rather than a length, so the axis direction and its size
        /// travel together in one object. RadiusRatio is a bare double; no bound on it, such as
        /// zero or a value above one, is enforced on this side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixEllipse AddEllipse([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector MajorAxis, [global::System.Runtime.InteropServices.InAttribute()] double RadiusRatio);

        /// <summary>
        /// Unlike most factories here, this one takes no geometry, only a pattern type, a pattern
        /// name and an associativity flag, so the hatch boundary is not set by this call.
        /// Associativity defaults to true. Because C# writes default values into each call site,
        /// changing that default affects only callers compiled afterwards.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixHatch AddHatch([global::System.Runtime.InteropServices.InAttribute()] ZcHatchType PatternType, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string PatternName, [global::System.Runtime.InteropServices.InAttribute()] bool Associativity = true);

        /// <summary>
        /// ImageFile is only a path string copied as a BSTR. Opening or checking the file happens
        /// behind the call, not here. With the defaults, AddRaster(path, p) sends exactly the same
        /// arguments as AddRaster(path, p, 1d, 0d).
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixRasterImage AddRaster([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string ImageFile, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [global::System.Runtime.InteropServices.InAttribute()] double ScaleFactor = 1d, [global::System.Runtime.InteropServices.InAttribute()] double RotationAngle = 0d);

        /// <summary>
        /// This method takes two points, the same signature as AddRay further down. The arguments
        /// carry nothing that separates the two results; only the dispatch id and slot select the
        /// server method.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixXline AddXline([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2);

        /// <summary>
        /// Annotation is optional and typed as the base entity interface, so any kind of entity can
        /// be attached, or none. Type defaults to zcLineNoArrow. That default is compiled into
        /// calling code, so binaries built earlier keep sending the old value if it is changed
        /// here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixLeader AddLeader([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Points, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixEntity Annotation, [global::System.Runtime.InteropServices.InAttribute()] ZcLeaderType Type = ZcLeaderType.zcLineNoArrow);

        /// <summary>
        /// Four methods share this single-argument form: Add3DPoly, AddPolyline, AddMLine and this
        /// one. They take the same kind of points object, so the method chosen alone decides which
        /// wrapper type, and which kind of entity, comes back.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixLWPolyline AddLightWeightPolyline([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);

        /// <summary>
        /// Both end points are required. Nothing on this side compares them, so equal start and end
        /// points are still passed through unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixLine AddLine([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint StartPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint EndPoint);

        /// <summary>
        /// Width sits between the insertion point and the text. AddText uses a different order:
        /// string first, then point, then height. Code moved between the two calls must reorder its
        /// arguments, and the compiler will not catch a swapped double.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743836)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixMText AddMText([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [global::System.Runtime.InteropServices.InAttribute()] double Width, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Text);

        /// <summary>
        /// The argument and the result are different interfaces. A coordinate object goes in and an
        /// entity wrapper comes out, so the result cannot be passed where a point argument is
        /// expected without some conversion.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixPointEntity AddPointEntity([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point);

        /// <summary>
        /// This call has the same form as AddLightWeightPolyline and Add3DPoly. The method name and
        /// dispatch id are all that pick this polyline kind over the others.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixPolyline AddPolyline([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);

        /// <summary>
        /// ListOfFaceIndices is marshaled as a VARIANT, so a managed array passed as object is
        /// wrapped as a SAFEARRAY inside it. The element type and layout are not fixed by this
        /// declaration, and nothing here checks them before the call, so a wrongly shaped array
        /// reaches the server as is.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixPolyfaceMesh AddPolyfaceMesh([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object ListOfFaceIndices);

        /// <summary>
        /// The signature matches AddXline, two required points, but the call binds to a different
        /// dispatch id and returns a ray wrapper instead.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixRay AddRay([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2);

        /// <summary>
        /// This is the same four-point shape as Add3DFace, including an optional fourth point that
        /// C# callers may leave out. It binds to its own dispatch id and returns a different
        /// wrapper.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743841)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixSolid AddSolid([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point3, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point4);

        /// <summary>
        /// The parameters are the same as AddCircle, a centre and a radius, but the result is the
        /// general solid interface, so the two cannot be told apart by their arguments.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743842)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddSphere([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [global::System.Runtime.InteropServices.InAttribute()] double Radius);

        /// <summary>
        /// Points is the only parameter in this interface passed by ref. The caller must therefore
        /// supply an assignable ZaldelixPoints variable, not a property or an expression result,
        /// which sets it apart from every other points argument here. StartTangent and EndTangent
        /// are vector interfaces, and both are required.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743843)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixSpline AddSpline([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldelixPoints Points, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector StartTangent, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector EndTangent);

        /// <summary>
        /// Argument order is text, then insertion point, then height. A height of zero or below is
        /// passed through unchanged, since nothing on this side inspects it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743844)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixText AddText([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string TextString, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [global::System.Runtime.InteropServices.InAttribute()] double Height);

        /// <summary>
        /// Direction is a vector interface rather than an angle. This is the only text-bearing
        /// factory here that orients its result with a vector.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixTolerance AddTolerance([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Direction);

        /// <summary>
        /// TorusRadius comes before TubeRadius. Both are doubles, so swapping them compiles without
        /// warning and produces a different solid.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743846)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddTorus([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [global::System.Runtime.InteropServices.InAttribute()] double TorusRadius, [global::System.Runtime.InteropServices.InAttribute()] double TubeRadius);

        /// <summary>
        /// This takes one points collection like the polyline factories, but the parameter is named
        /// Points rather than Vertices. The difference matters only to callers that use named
        /// arguments.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743847)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixTrace AddTrace([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Points);

        /// <summary>
        /// The parameter list is identical to AddBox: origin, then length, width and height. The
        /// compiler cannot catch a mix-up between the two, so calling the wrong one silently yields
        /// the other solid.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddWedge([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Origin, [global::System.Runtime.InteropServices.InAttribute()] double Length, [global::System.Runtime.InteropServices.InAttribute()] double Width, [global::System.Runtime.InteropServices.InAttribute()] double Height);

        /// <summary>
        /// Two radii come before the height, major first, then minor. All three are doubles, so the
        /// compiler accepts them in any order. The centre parameter here is named pCenter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743849)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddEllipticalCone([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint pCenter, [global::System.Runtime.InteropServices.InAttribute()] double MajorRadius, [global::System.Runtime.InteropServices.InAttribute()] double MinorRadius, [global::System.Runtime.InteropServices.InAttribute()] double Height);

        /// <summary>
        /// The parameters are the same as AddEllipticalCone except that the point is named Center
        /// rather than pCenter, which matters only to named-argument callers. The result is the
        /// general solid interface.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743850)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddEllipticalCylinder([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [global::System.Runtime.InteropServices.InAttribute()] double MajorRadius, [global::System.Runtime.InteropServices.InAttribute()] double MinorRadius, [global::System.Runtime.InteropServices.InAttribute()] double Height);

        /// <summary>
        /// The profile must be a region interface, not an arbitrary curve. A caller holding curves
        /// can build regions with AddRegion first and cast an element of its result. Height and
        /// TaperAngle are plain doubles with no defaults, so both must always be given.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddExtrudedSolid([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixRegion pProfile, [global::System.Runtime.InteropServices.InAttribute()] double Height, [global::System.Runtime.InteropServices.InAttribute()] double TaperAngle);

        /// <summary>
        /// The path is typed as a general ZaldelixEntity, so this signature does not limit which
        /// kinds of entity can be passed.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddExtrudedSolidAlongPath([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixRegion pProfile, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixEntity pPath);

        /// <summary>
        /// The profile, the axis point and the axis direction are all interfaces and all required.
        /// Angle is the only number and has no default, so the caller must always state the sweep
        /// explicitly, in whatever unit the server uses.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743853)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Zaldelix3DSolid AddRevolvedSolid([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixRegion pProfile, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint pAxisPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector pDir, [global::System.Runtime.InteropServices.InAttribute()] double Angle);

        /// <summary>
        /// Five trailing parameters have defaults, so AttachExternalReference(path, name, p) sends
        /// scales 1, 1 and 1, rotation 0 and bOverlay false. Each default is baked into the caller
        /// when it compiles. PathName and Name both travel as BSTR copies.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743854)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixExternalReference AttachExternalReference([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string PathName, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [global::System.Runtime.InteropServices.InAttribute()] double XScale = 1d, [global::System.Runtime.InteropServices.InAttribute()] double YScale = 1d, [global::System.Runtime.InteropServices.InAttribute()] double ZScale = 1d, [global::System.Runtime.InteropServices.InAttribute()] double Rotation = 0d, [global::System.Runtime.InteropServices.InAttribute()] bool bOverlay = false);

        /// <summary>
        /// This call uses the same scale and rotation defaults as AttachExternalReference, but the
        /// point comes before the name, the reverse of that method. Arguments copied from one call
        /// to the other in the same order will not compile, because the first parameter types
        /// differ.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743855)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixBlockReference InsertBlock([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string BlockName, [global::System.Runtime.InteropServices.InAttribute()] double XScale = 1d, [global::System.Runtime.InteropServices.InAttribute()] double YScale = 1d, [global::System.Runtime.InteropServices.InAttribute()] double ZScale = 1d, [global::System.Runtime.InteropServices.InAttribute()] double Rotation = 0d);

        /// <summary>
        /// Height defaults to 1 and Rotation to 0, so AddShape(name, p) sends exactly 1d and 0d. As
        /// in AddText, the string comes first and the point follows.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743856)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixShape AddShape([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [global::System.Runtime.InteropServices.InAttribute()] double Height = 1d, [global::System.Runtime.InteropServices.InAttribute()] double Rotation = 0d);

        /// <summary>
        /// This is the only factory whose input and output are both VARIANTs typed as object. The
        /// result's runtime shape is not fixed by this declaration, so the caller must check its
        /// type before casting. An element that is a region interface is what AddExtrudedSolid,
        /// AddExtrudedSolidAlongPath and AddRevolvedSolid take as their profile.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743857)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        object AddRegion([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object ObjectList);

        /// <summary>
        /// This is the last declared member, so its vtable slot follows all the others. A new
        /// member can be appended after it only if the server's interface has the matching slot and
        /// dispatch id 1610743859. Putting a member anywhere earlier would move every slot after
        /// it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743858)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        ZaldelixMLine AddMLine([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
    }
}
