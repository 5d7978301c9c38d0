/*
 * Declares the managed binding to a native COM paper-space entity collection. Calls on a runtime
 * callable wrapper go through these signatures to the native object, which builds each entity and
 * returns an interface to it. Enumeration and indexed access are declared on this interface
 * itself, so the default member Item and foreach work directly against it. Each builder takes
 * geometry as ZaldelixPoint, ZaldelixPoints or ZaldelixVector interface pointers plus scalars, and
 * most return the new object's typed interface. Declaration order and DispId values are the
 * binding contract: early-bound calls go by slot order and late-bound callers by DispId, so
 * members must not be reordered, inserted or renumbered.
 */
namespace ZaldeLix {
    /// <summary>
    /// ComImport marks this interface as an existing COM type, not one implemented in .NET. When a
    /// wrapper is cast to it, the runtime uses the Guid below in QueryInterface, so that value must
    /// match the native type exactly or the cast fails. DefaultMember names Item as the default
    /// member for reflection and late-bound callers.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(((System.Int16)(4176)))]
    [System.Runtime.InteropServices.Guid("195C4B04-05D9-45BF-8AF6-61C929B44EB5")]
    [System.Reflection.DefaultMemberAttribute("Item")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IIcadPaperSpace : IIcadEntities {
        /// <summary>
        /// DispId -4 is the standard automation id for an enumerator. The custom marshaler wraps
        /// the native IEnumVARIANT in a managed IEnumerator, which is what lets C# foreach over the
        /// collection. Elements arrive as plain objects and must be cast to a specific entity
        /// interface. The marshaler's assembly is named by its full identity, so marshaling fails
        /// at call time if that identity cannot be resolved.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-4)]
        [System.Runtime.InteropServices.TypeLibFunc(((System.Int16)(1)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// DispId 0 makes this the default value member, matching DefaultMember above. The int
        /// index goes straight through with no managed bounds check, so a bad index surfaces only
        /// as the exception the runtime raises from the native call's failing HRESULT. The result
        /// is marshaled as IDispatch and typed object, so callers must cast it.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispId(0)]
        object Item([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Point4 carries Optional, so C# callers may leave it out, while the first three corners
        /// are required. Whatever happens with an omitted fourth corner is decided by the native
        /// object, not by this declaration.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743813)]
        Zaldelix3DFace Add3DFace([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point3, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point4);
        
        /// <summary>
        /// M and N are passed as plain ints alongside the Vertices collection. Nothing on this side
        /// checks that the collection's size agrees with them, so any mismatch is left to the
        /// native call.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743814)]
        ZaldelixPolygonMesh Add3DMesh([System.Runtime.InteropServices.In()] int M, [System.Runtime.InteropServices.In()] int N, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// Vertices is a single collection interface rather than a managed array, so callers must
        /// fill a ZaldelixPoints object before the call. AddPolyline, AddLightWeightPolyline,
        /// AddMLine and AddTrace take the same kind of input but return different entity
        /// interfaces.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743815)]
        Zaldelix3DPolyline Add3DPoly([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// Radius and both angles are raw doubles that are passed through unchanged. Their units
        /// and sweep direction are whatever the native object expects, because nothing here
        /// converts or validates them.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743816)]
        ZaldelixArc AddArc([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double Radius, [System.Runtime.InteropServices.In()] double StartAngle, [System.Runtime.InteropServices.In()] double EndAngle);
        
        /// <summary>
        /// Prompt, Tag and Value are all BSTR strings in fixed positional order, with
        /// InsertionPoint between them. Swapping two of them still compiles, so named arguments are
        /// the safer way to call this. Mode crosses as the underlying integer value of
        /// ZcAttributeMode.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743817)]
        ZaldelixAttribute AddAttribute([System.Runtime.InteropServices.In()] double Height, [System.Runtime.InteropServices.In()] ZcAttributeMode Mode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Tag, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// AddWedge has exactly the same parameter list and return type as AddBox and differs only
        /// in DispId. Calling the wrong one compiles silently and yields a different solid.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743818)]
        Zaldelix3DSolid AddBox([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Origin, [System.Runtime.InteropServices.In()] double Length, [System.Runtime.InteropServices.In()] double Width, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// This is the plain two-argument circle builder: a center point and a radius, with no
        /// plane or normal parameter declared here.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743819)]
        ZaldelixCircle AddCircle([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double Radius);
        
        /// <summary>
        /// Returns a 3D solid, like the other primitive builders below that share the Zaldelix3DSolid
        /// return type.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743820)]
        Zaldelix3DSolid AddCone([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double BaseRadius, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// AddCylinder has the same shape as AddCone, with Radius in place of BaseRadius. All the
        /// primitive solid builders return Zaldelix3DSolid, so the resulting shape cannot be told
        /// from the return type alone.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743821)]
        Zaldelix3DSolid AddCylinder([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double Radius, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// AddDim3PointAngular shares its full parameter list with AddDimAngular: a vertex, two end
        /// points and a text location. Only the DispId selects which native dimension kind is
        /// created, so mixing them up is not caught at compile time.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743822)]
        ZaldelixDim3PointAngular AddDim3PointAngular([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        
        /// <summary>
        /// AddDimAligned takes two extension points and a text location. AddDimRotated takes the
        /// same two points but a dimension-line location instead of a text location, plus an
        /// explicit Rotation.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743823)]
        ZaldelixDimAligned AddDimAligned([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        
        /// <summary>
        /// AddDimAngular uses the same argument order as AddDim3PointAngular: AngleVertex comes
        /// first, then the two end points, then TextLocation.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743824)]
        ZaldelixDimAngular AddDimAngular([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        
        /// <summary>
        /// AddDimDiametric takes two chord points plus LeaderLength. The radial variant further
        /// down takes Center and one chord point, so the first argument means different things in
        /// the two calls.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743825)]
        ZaldelixDimDiametric AddDimDiametric([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint FarChordPoint, [System.Runtime.InteropServices.In()] double LeaderLength);
        
        /// <summary>
        /// The first parameter is spelled DefintionPoint, and callers that use named arguments must
        /// use that exact spelling. UseXAxis is the only flag and has no default, so every caller
        /// must supply it.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743826)]
        ZaldelixDimOrdinate AddDimOrdinate([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint DefintionPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint LeaderEndPoint, [System.Runtime.InteropServices.In()] bool UseXAxis);
        
        /// <summary>
        /// AddDimRadial takes Center, then ChordPoint, then LeaderLength. This matches the
        /// diametric call's trailing double but not its point meanings.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743827)]
        ZaldelixDimRadial AddDimRadial([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [System.Runtime.InteropServices.In()] double LeaderLength);
        
        /// <summary>
        /// Rotation is a raw double with no default. Unlike the aligned variant, the caller sets
        /// the measuring direction explicitly here.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743828)]
        ZaldelixDimRotated AddDimRotated([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint DimLineLocation, [System.Runtime.InteropServices.In()] double Rotation);
        
        /// <summary>
        /// The ellipse is given by a center, a major-axis vector and RadiusRatio. The minor extent
        /// exists only as a ratio of the major axis, not as a second vector.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743829)]
        ZaldelixEllipse AddEllipse([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector MajorAxis, [System.Runtime.InteropServices.In()] double RadiusRatio);
        
        /// <summary>
        /// The default of true for Associativity is a C# default. The compiler writes it into each
        /// caller at build time, so changing it here affects only code that is recompiled. The
        /// native object just receives whatever value is passed.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743830)]
        ZaldelixHatch AddHatch([System.Runtime.InteropServices.In()] ZcHatchType PatternType, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PatternName, [System.Runtime.InteropServices.In()] bool Associativity = true);
        
        /// <summary>
        /// ImageFile crosses as a BSTR path, and the native object resolves it. ScaleFactor 1 and
        /// RotationAngle 0 are caller-side C# defaults, baked in at each caller's compile time.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743831)]
        ZaldelixRasterImage AddRaster([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ImageFile, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double ScaleFactor = 1d, [System.Runtime.InteropServices.In()] double RotationAngle = 0d);
        
        /// <summary>
        /// AddXline takes two points, the same signature as AddRay further down. Only the DispId
        /// separates the two kinds of construction line.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743832)]
        ZaldelixXline AddXline([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2);
        
        /// <summary>
        /// Annotation is Optional without a default and sits before Type, which defaults to
        /// zcLineNoArrow. A caller that wants to omit Annotation but set Type must pass Type as a
        /// named argument.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743833)]
        ZaldelixLeader AddLeader([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Points, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixEntity Annotation, [System.Runtime.InteropServices.In()] ZcLeaderType Type = ZcLeaderType.zcLineNoArrow);
        
        /// <summary>
        /// AddLightWeightPolyline takes the same Vertices collection as AddPolyline but returns
        /// ZaldelixLWPolyline. The choice of method, not the input, decides the entity kind.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743834)]
        ZaldelixLWPolyline AddLightWeightPolyline([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// AddLine takes StartPoint and EndPoint in that order, and the line's direction follows
        /// that order.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743835)]
        ZaldelixLine AddLine([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint StartPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint EndPoint);
        
        /// <summary>
        /// AddMText takes its width before the text string and has no height parameter. By
        /// contrast, AddText takes the string first, then the insertion point, then a height.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743836)]
        ZaldelixMText AddMText([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double Width, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text);
        
        /// <summary>
        /// AddPointEntity takes a single ZaldelixPoint and returns the entity interface created for
        /// it, ZaldelixPointEntity.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743837)]
        ZaldelixPointEntity AddPointEntity([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point);
        
        /// <summary>
        /// AddPolyline shares its input with AddLightWeightPolyline, AddMLine and Add3DPoly, and
        /// differs from them only in the returned interface.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743838)]
        ZaldelixPolyline AddPolyline([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// ListOfFaceIndices is typed object and marshaled as a VARIANT. The runtime converts
        /// whatever managed value is passed, turning an array into a SAFEARRAY, and the native side
        /// decides whether that shape is acceptable.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743839)]
        ZaldelixPolyfaceMesh AddPolyfaceMesh([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ListOfFaceIndices);
        
        /// <summary>
        /// AddRay has the same two-point signature as AddXline, so picking the wrong method
        /// compiles and produces the other line type.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743840)]
        ZaldelixRay AddRay([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2);
        
        /// <summary>
        /// AddSolid has the same four-point shape as Add3DFace, with Point4 optional. It returns
        /// ZaldelixSolid, a different interface from the Zaldelix3DSolid used by the primitive
        /// builders.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743841)]
        ZaldelixSolid AddSolid([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point3, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point4);
        
        /// <summary>
        /// AddSphere needs only a center and a radius, and like the other primitive builders it
        /// returns Zaldelix3DSolid.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743842)]
        Zaldelix3DSolid AddSphere([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double Radius);
        
        /// <summary>
        /// Points alone is passed by ref, so C# callers must supply an assignable variable with the
        /// ref keyword. The In attribute limits marshaling to the inbound direction. StartTangent
        /// and EndTangent are required vectors with no optional form.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743843)]
        ZaldelixSpline AddSpline([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldelixPoints Points, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector StartTangent, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector EndTangent);
        
        /// <summary>
        /// AddText takes TextString first, then InsertionPoint, then Height. This differs from
        /// AddMText, where the point comes first and a width replaces the height.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743844)]
        ZaldelixText AddText([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TextString, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// Direction is a ZaldelixVector rather than an angle, so the orientation of the tolerance
        /// frame comes from a vector the caller builds.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743845)]
        ZaldelixTolerance AddTolerance([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Direction);
        
        /// <summary>
        /// TorusRadius and TubeRadius are both plain doubles next to each other. Swapping them
        /// compiles, so their order matters to callers.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743846)]
        Zaldelix3DSolid AddTorus([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double TorusRadius, [System.Runtime.InteropServices.In()] double TubeRadius);
        
        /// <summary>
        /// AddTrace takes one Points collection rather than separate corner points, unlike AddSolid
        /// and Add3DFace.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743847)]
        ZaldelixTrace AddTrace([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Points);
        
        /// <summary>
        /// AddWedge uses the same Origin, Length, Width and Height signature as AddBox. See the
        /// note there about silent mix-ups.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743848)]
        Zaldelix3DSolid AddWedge([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Origin, [System.Runtime.InteropServices.In()] double Length, [System.Runtime.InteropServices.In()] double Width, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// The center parameter is named pCenter here but Center in AddEllipticalCylinder, so
        /// callers using named arguments must match each spelling.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743849)]
        Zaldelix3DSolid AddEllipticalCone([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint pCenter, [System.Runtime.InteropServices.In()] double MajorRadius, [System.Runtime.InteropServices.In()] double MinorRadius, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// AddEllipticalCylinder takes MajorRadius before MinorRadius, then Height, the same order
        /// as the elliptical cone builder.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743850)]
        Zaldelix3DSolid AddEllipticalCylinder([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double MajorRadius, [System.Runtime.InteropServices.In()] double MinorRadius, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// The profile must be a ZaldelixRegion. Height and TaperAngle are raw doubles passed
        /// unchanged to the native extrusion.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743851)]
        Zaldelix3DSolid AddExtrudedSolid([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixRegion pProfile, [System.Runtime.InteropServices.In()] double Height, [System.Runtime.InteropServices.In()] double TaperAngle);
        
        /// <summary>
        /// pPath is typed as the general ZaldelixEntity, so any entity interface compiles as a
        /// path. Whether that entity kind is usable is decided only by the native call.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743852)]
        Zaldelix3DSolid AddExtrudedSolidAlongPath([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixRegion pProfile, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixEntity pPath);
        
        /// <summary>
        /// The axis is given as a point plus a direction vector, and Angle sets how far the profile
        /// is revolved. All four arguments are required.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743853)]
        Zaldelix3DSolid AddRevolvedSolid([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixRegion pProfile, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint pAxisPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector pDir, [System.Runtime.InteropServices.In()] double Angle);
        
        /// <summary>
        /// PathName and Name come before InsertionPoint. The three scales default to 1, Rotation to
        /// 0 and bOverlay to false, and these defaults are baked into each caller when it compiles.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743854)]
        ZaldelixExternalReference AttachExternalReference([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathName, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double XScale = 1d, [System.Runtime.InteropServices.In()] double YScale = 1d, [System.Runtime.InteropServices.In()] double ZScale = 1d, [System.Runtime.InteropServices.In()] double Rotation = 0d, [System.Runtime.InteropServices.In()] bool bOverlay = false);
        
        /// <summary>
        /// InsertBlock puts InsertionPoint before BlockName, the reverse of
        /// AttachExternalReference. It shares that method's scale and rotation defaults but has no
        /// overlay flag.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743855)]
        ZaldelixBlockReference InsertBlock([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BlockName, [System.Runtime.InteropServices.In()] double XScale = 1d, [System.Runtime.InteropServices.In()] double YScale = 1d, [System.Runtime.InteropServices.In()] double ZScale = 1d, [System.Runtime.InteropServices.In()] double Rotation = 0d);
        
        /// <summary>
        /// Name is a BSTR that the native object resolves. Height defaults to 1 and Rotation to 0
        /// on the caller side only.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743856)]
        ZaldelixShape AddShape([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double Height = 1d, [System.Runtime.InteropServices.In()] double Rotation = 0d);
        
        /// <summary>
        /// ObjectList goes in as a VARIANT and the result comes back as one, typed object. Callers
        /// must inspect and cast the returned value themselves, unlike the builders that return a
        /// single typed interface.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispId(1610743857)]
        object AddRegion([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ObjectList);
        
        /// <summary>
        /// AddMLine takes the same Vertices collection as the polyline builders and returns
        /// ZaldelixMLine.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610743858)]
        ZaldelixMLine AddMLine([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// All three parameters are Optional, so C# callers may call this with no arguments. Its
        /// DispId lies outside the sequential range used by the Add* builders above, and late-bound
        /// callers depend on that exact value.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610809344)]
        ZaldelixPViewport AddPViewport([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] double Width, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] double Height);
        
        /// <summary>
        /// GetExtensionDictionary takes no arguments and returns the collection's
        /// ZaldelixDictionary interface. Its DispId sits in the same range as AddPViewport's, so it
        /// must keep that exact value too.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(1610809347)]
        ZaldelixDictionary GetExtensionDictionary();
    }
}
