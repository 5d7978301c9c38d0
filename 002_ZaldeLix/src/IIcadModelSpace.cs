/*
 * Declares the managed face of a native COM collection of drawing entities, through which callers
 * enumerate it, index into it and create new entities in it. No method has a managed body: each is
 * marked InternalCall, so the runtime forwards the call through the COM object's interface
 * pointer. Points, vectors, regions and entities cross as interface pointers, text crosses as
 * BSTR, and loose lists cross as VARIANT. Most methods take geometry and return a typed interface
 * wrapper for the object they create. AddRegion instead returns a VARIANT that callers must
 * unpack.
 */
namespace ZaldeLix {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Reflection;

    /// <summary>
    /// Casting a COM object to this interface makes the runtime call QueryInterface with the GUID
    /// below, so that GUID must match the native interface exactly or the cast fails. The runtime
    /// maps the methods to interface slots in the order they are declared here. Inserting, removing
    /// or reordering a member shifts every later slot and sends calls to the wrong native function.
    /// DefaultMember("Item") makes Item the default member for late-bound callers.
    /// </summary>
    [ComImport]
    [DefaultMember("Item")]
    [GuidAttribute("DE971305-B2BC-4001-AC0B-63FC334EFF5F")]
    [TypeLibTypeAttribute((System.Int16)4176)]
    public interface IIcadModelSpace : IIcadEntities {
        /// <summary>
        /// Dispatch id -4 is the standard COM id for a collection's enumerator. The custom
        /// marshaler wraps the native enumerator in a managed IEnumerator, which is what lets
        /// foreach walk the collection. The marshaler's assembly-qualified name is split across two
        /// string literals that the compiler joins. A typo in either part is only detected at run
        /// time, when the marshaler is loaded. The new modifier hides the base interface's
        /// GetEnumerator so that calls through this type use this declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a" +
            "3a")]
        [TypeLibFuncAttribute(((System.Int16)(1)))]
        [DispIdAttribute(-4)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Dispatch id 0 is the standard default-value id, which matches the DefaultMember
        /// attribute on the interface. The result is marshaled as IDispatch and typed object, so
        /// callers must cast it to a specific entity interface before using it. The native side
        /// decides whether Index counts from zero or one and what an out-of-range value does.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispIdAttribute(0)]
        new object Item([In()] int Index);

        /// <summary>
        /// Point4 is optional with no default value. When a C# caller omits an interface-typed
        /// argument like this, the compiler supplies null, which crosses as a null interface
        /// pointer. The three required points are passed through unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743813)]
        Zaldelix3DFace Add3DFace([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [Optional()] [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point4);
        /// <summary>
        /// M and N cross as plain 32-bit integers beside Vertices. This declaration does not check
        /// how they relate to the number of points in Vertices; that is left to the native side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743814)]
        ZaldelixPolygonMesh Add3DMesh([In()] int M, [In()] int N, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        /// <summary>
        /// Vertices is a single ZaldelixPoints collection object, not a managed array, so callers
        /// must build and fill that collection before calling. AddLightWeightPolyline, AddPolyline
        /// and AddMLine take the same single argument but return different types.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743815)]
        Zaldelix3DPolyline Add3DPoly([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        /// <summary>
        /// Radius and both angles cross as unchanged doubles. Their units and sweep direction are
        /// decided natively, and no range check happens on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743816)]
        ZaldelixArc AddArc([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In()] double Radius, [In()] double StartAngle, [In()] double EndAngle);
        /// <summary>
        /// Prompt, Tag and Value are each converted into a fresh BSTR for the call, and a null
        /// string crosses as a null BSTR. Mode is an enum, so it crosses as its underlying integer
        /// value. Because several string parameters sit next to each other, swapping two of them
        /// still compiles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743817)]
        ZaldelixAttribute AddAttribute(
                        [In()] double Height, 
                        [In()] ZcAttributeMode Mode, 
                        [In()] [MarshalAs(UnmanagedType.BStr)] string Prompt, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, 
                        [In()] [MarshalAs(UnmanagedType.BStr)] string Tag, 
                        [In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// Returns Zaldelix3DSolid, the same return type as the cone, cylinder, sphere, torus,
        /// wedge, elliptical, extruded and revolved builders. The return type alone therefore does
        /// not tell a caller which primitive was made. AddWedge has an identical parameter list, so
        /// calling the wrong one still compiles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743818)]
        Zaldelix3DSolid AddBox([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Origin, [In()] double Length, [In()] double Width, [In()] double Height);
        /// <summary>
        /// Takes only a center and a radius. Any plane or orientation for the circle is not passed
        /// here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743819)]
        ZaldelixCircle AddCircle([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In()] double Radius);
        /// <summary>
        /// Only BaseRadius is passed, so the elliptical form with separate major and minor radii
        /// needs AddEllipticalCone instead.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743820)]
        Zaldelix3DSolid AddCone([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In()] double BaseRadius, [In()] double Height);
        /// <summary>
        /// AddEllipticalCylinder is the counterpart for unequal radii. It adds a second radius and
        /// keeps Center and Height.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743821)]
        Zaldelix3DSolid AddCylinder([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In()] double Radius, [In()] double Height);
        /// <summary>
        /// Takes exactly the same four points as AddDimAngular but has a different dispatch id and
        /// return type. Calling one in place of the other compiles and silently produces the other
        /// kind of dimension.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743822)]
        ZaldelixDim3PointAngular AddDim3PointAngular(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint AngleVertex, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        /// <summary>
        /// Differs from AddDimRotated only by the third point and the rotation. Here the third
        /// point is TextLocation, and no rotation angle is passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743823)]
        ZaldelixDimAligned AddDimAligned(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        /// <summary>
        /// Shares its parameter list with AddDim3PointAngular. The return type is the only
        /// compile-time difference between them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743824)]
        ZaldelixDimAngular AddDimAngular(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint AngleVertex, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        /// <summary>
        /// Takes two points on the chord plus a leader length. AddDimRadial instead takes the
        /// center and one chord point.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743825)]
        ZaldelixDimDiametric AddDimDiametric(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ChordPoint, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint FarChordPoint, 
                        [In()] double LeaderLength);
        /// <summary>
        /// Within a COM interface, a bool parameter without a MarshalAs attribute crosses as
        /// VARIANT_BOOL by default. That type is two bytes wide, with true sent as -1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743826)]
        ZaldelixDimOrdinate AddDimOrdinate(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint DefintionPoint, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint LeaderEndPoint, 
                        [In()] bool UseXAxis);
        /// <summary>
        /// LeaderLength crosses as a double with no range check on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743827)]
        ZaldelixDimRadial AddDimRadial(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ChordPoint, 
                        [In()] double LeaderLength);
        /// <summary>
        /// DimLineLocation and Rotation replace the TextLocation used by AddDimAligned. Rotation is
        /// passed through unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743828)]
        ZaldelixDimRotated AddDimRotated(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint DimLineLocation, 
                        [In()] double Rotation);
        /// <summary>
        /// The major axis is given as a vector object rather than a length. The second axis is
        /// described only by RadiusRatio, a plain double.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743829)]
        ZaldelixEllipse AddEllipse([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixVector MajorAxis, [In()] double RadiusRatio);
        /// <summary>
        /// Associativity defaults to true. C# compiles optional-parameter defaults into each call
        /// site, so changing the default here only reaches callers after they are recompiled. The
        /// flag crosses as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743830)]
        ZaldelixHatch AddHatch([In()] ZcHatchType PatternType, [In()] [MarshalAs(UnmanagedType.BStr)] string PatternName, [In()] bool Associativity = true);
        /// <summary>
        /// ScaleFactor defaults to 1 and RotationAngle to 0. Both defaults are copied into callers
        /// at compile time. ImageFile is passed as a BSTR path string and is not resolved or
        /// checked on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743831)]
        ZaldelixRasterImage AddRaster(
                        [In()] [MarshalAs(UnmanagedType.BStr)] string ImageFile, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, 
                        [In()] double ScaleFactor = 1D, 
                        [In()] double RotationAngle = 0);
        /// <summary>
        /// Has the same parameter list as AddRay but a different dispatch id and return type, so
        /// the two are easy to swap by mistake.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743832)]
        ZaldelixXline AddXline([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        /// <summary>
        /// Annotation is optional without a default value, so an omitted annotation crosses as a
        /// null interface pointer. Type defaults to the enum member zcLineNoArrow. Annotation
        /// accepts any ZaldelixEntity, so the compiler does not restrict which entity kinds may be
        /// attached.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743833)]
        ZaldelixLeader AddLeader(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Points, 
                        [Optional()] [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixEntity Annotation, 
                        [In()] ZcLeaderType Type = ZcLeaderType.zcLineNoArrow);
        /// <summary>
        /// Has the same shape as AddPolyline and Add3DPoly. The returned interface type is the only
        /// thing that distinguishes the three at compile time.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743834)]
        ZaldelixLWPolyline AddLightWeightPolyline([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        /// <summary>
        /// Both endpoints are separate point objects, and no check is made that they differ.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743835)]
        ZaldelixLine AddLine([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint StartPoint, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint EndPoint);
        /// <summary>
        /// Unlike AddText, the insertion point comes first and the string last. Width is a double
        /// and crosses as one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743836)]
        ZaldelixMText AddMText([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In()] double Width, [In()] [MarshalAs(UnmanagedType.BStr)] string Text);
        /// <summary>
        /// The argument is the ZaldelixPoint geometry value, and the result is a separate
        /// ZaldelixPointEntity type. The two interfaces are not interchangeable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743837)]
        ZaldelixPointEntity AddPointEntity([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743838)]
        ZaldelixPolyline AddPolyline([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        /// <summary>
        /// ListOfFaceIndices is typed object and crosses as a VARIANT. Any managed value compiles
        /// here, and the default VARIANT rules decide its native form; for example, an int[]
        /// becomes a SAFEARRAY of 32-bit integers. The compiler cannot check what the native side
        /// expects.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743839)]
        ZaldelixPolyfaceMesh AddPolyfaceMesh(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices, 
                        [In()] [MarshalAs(UnmanagedType.Struct)] object ListOfFaceIndices);
        /// <summary>
        /// Has the same parameters as AddXline. Only the dispatch id and return type differ.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743840)]
        ZaldelixRay AddRay([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        /// <summary>
        /// Mirrors Add3DFace: three required points and an optional fourth that crosses as null
        /// when omitted. It returns ZaldelixSolid, which is a different type from Zaldelix3DSolid.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743841)]
        ZaldelixSolid AddSolid(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, 
                        [Optional()] [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point4);
        /// <summary>
        /// The solid builders in this interface all return Zaldelix3DSolid, and this one takes only
        /// a center and a radius.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743842)]
        Zaldelix3DSolid AddSphere([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In()] double Radius);
        /// <summary>
        /// Points is the only by-ref parameter in this interface. The native side may replace the
        /// caller's ZaldelixPoints reference, so callers should re-read the variable after the call
        /// rather than keep the old one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743843)]
        ZaldelixSpline AddSpline([In()] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoints Points, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixVector StartTangent, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixVector EndTangent);
        /// <summary>
        /// The argument order is string, point, height. This is the reverse of AddMText, where the
        /// point comes before the text, so positional calls moved between the two methods will not
        /// compile.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743844)]
        ZaldelixText AddText([In()] [MarshalAs(UnmanagedType.BStr)] string TextString, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In()] double Height);
        /// <summary>
        /// Direction is a vector object. Text crosses as a BSTR and is not parsed on the managed
        /// side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743845)]
        ZaldelixTolerance AddTolerance(
                        [In()] [MarshalAs(UnmanagedType.BStr)] string Text, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixVector Direction);
        /// <summary>
        /// Takes two radii with no checked relation between them on the managed side. Both cross as
        /// doubles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743846)]
        Zaldelix3DSolid AddTorus([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In()] double TorusRadius, [In()] double TubeRadius);
        /// <summary>
        /// Takes a single points collection, like the polyline builders, but returns ZaldelixTrace.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743847)]
        ZaldelixTrace AddTrace([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Points);
        /// <summary>
        /// Has the same parameter list and return type as AddBox, so a call to the wrong one
        /// compiles unnoticed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743848)]
        Zaldelix3DSolid AddWedge([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Origin, [In()] double Length, [In()] double Width, [In()] double Height);
        /// <summary>
        /// The center parameter is named pCenter, unlike the sibling AddEllipticalCylinder. Callers
        /// that use named arguments must use each method's own spelling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743849)]
        Zaldelix3DSolid AddEllipticalCone([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pCenter, [In()] double MajorRadius, [In()] double MinorRadius, [In()] double Height);
        /// <summary>
        /// Adds a MinorRadius to the circular cylinder's parameters, and all values cross as
        /// doubles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743850)]
        Zaldelix3DSolid AddEllipticalCylinder([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In()] double MajorRadius, [In()] double MinorRadius, [In()] double Height);
        /// <summary>
        /// The profile must be a ZaldelixRegion rather than any entity. Height and TaperAngle are
        /// passed through unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743851)]
        Zaldelix3DSolid AddExtrudedSolid([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pProfile, [In()] double Height, [In()] double TaperAngle);
        /// <summary>
        /// The path is typed as a general ZaldelixEntity, so the compiler accepts any entity kind.
        /// Whether the path is usable is decided natively.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743852)]
        Zaldelix3DSolid AddExtrudedSolidAlongPath([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pProfile, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixEntity pPath);
        /// <summary>
        /// The axis is given as a point plus a direction vector. Angle is a double passed through
        /// unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743853)]
        Zaldelix3DSolid AddRevolvedSolid(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pProfile, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pAxisPoint, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixVector pDir, 
                        [In()] double Angle);
        /// <summary>
        /// Five trailing parameters have defaults: scales of 1, rotation 0 and bOverlay false. To
        /// set only bOverlay, a caller must name it or pass every earlier value. These defaults are
        /// copied into callers at compile time.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743854)]
        ZaldelixExternalReference AttachExternalReference(
                        [In()] [MarshalAs(UnmanagedType.BStr)] string PathName, 
                        [In()] [MarshalAs(UnmanagedType.BStr)] string Name, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, 
                        [In()] double XScale = 1D, 
                        [In()] double YScale = 1D, 
                        [In()] double ZScale = 1D, 
                        [In()] double Rotation = 0, 
                        [In()] bool bOverlay = false);
        /// <summary>
        /// The insertion point comes before the block name here, whereas AttachExternalReference
        /// takes its strings first. The scale and rotation defaults match that method's.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743855)]
        ZaldelixBlockReference InsertBlock(
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, 
                        [In()] [MarshalAs(UnmanagedType.BStr)] string BlockName, 
                        [In()] double XScale = 1D, 
                        [In()] double YScale = 1D, 
                        [In()] double ZScale = 1D, 
                        [In()] double Rotation = 0);
        /// <summary>
        /// Height defaults to 1 and Rotation to 0. Name crosses as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743856)]
        ZaldelixShape AddShape(
                        [In()] [MarshalAs(UnmanagedType.BStr)] string Name, 
                        [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, 
                        [In()] double Height = 1D, 
                        [In()] double Rotation = 0);
        /// <summary>
        /// Both the argument and the result are VARIANTs, so no element type is checked at compile
        /// time. Whatever the native side returns arrives through the default VARIANT conversion;
        /// for instance, a SAFEARRAY of IDispatch pointers arrives as object[]. Callers must cast
        /// each element themselves.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispIdAttribute(1610743857)]
        object AddRegion([In()] [MarshalAs(UnmanagedType.Struct)] object ObjectList);
        /// <summary>
        /// Takes one vertex collection, like the polyline builders. The result type is
        /// ZaldelixMLine.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610743858)]
        ZaldelixMLine AddMLine([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        /// <summary>
        /// This dispatch id lies outside the consecutive run used by the methods above it, so it
        /// must not be renumbered to fit that run. The method takes no arguments and returns the
        /// dictionary as an interface wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispIdAttribute(1610809347)]
        ZaldelixDictionary GetExtensionDictionary();
    }
}
