/*
 * Declares the managed view of a COM block object, so that .NET code can enumerate the entities it
 * holds, add new geometry, dimensions, text, solids and references to it, and run block-level
 * operations. Every member is a runtime-routed COM call with no managed body. Arguments are
 * converted to COM types on the way in: points and vectors as interface pointers, strings as BSTRs
 * and loose objects as VARIANTs. Results come back as typed entity interfaces. Callers work with
 * the interface alone; the object behind it lives in the COM server.
 */
namespace ZaldeLix
{
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with FDual means calls can go early-bound through the vtable or late-bound through
    /// IDispatch using the DispIds below. Early-bound slots follow the declaration order in this
    /// interface, so reordering, inserting or removing a member shifts every later slot and sends
    /// calls to the wrong native method. DefaultMember("Item") makes Item the default member for
    /// languages that use one.
    /// </summary>
    [ComImport, DefaultMember("Item"), Guid("DC50406A-2F1E-443F-926F-CD89B99A0D20"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IIcadBlock : IIcadEntities
    {
        /// <summary>
        /// DispId -4 is the standard COM new-enum ID, and FRestricted hides it from scripting
        /// browsers. The custom marshaler wraps the returned IEnumVARIANT as a managed IEnumerator,
        /// which is what lets foreach walk the block's entities.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 is the COM default-value ID, matching DefaultMember above. The result is
        /// marshaled as IDispatch and typed object, so callers cast it to the entity interface they
        /// expect. That cast performs QueryInterface and throws InvalidCastException when the
        /// object does not support the interface.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Item([In] int Index);
        /// <summary>
        /// Point4 is Optional, so callers may omit it and pass three corners. None of the members
        /// here use PreserveSig, so a failing HRESULT from the server surfaces as a managed
        /// exception rather than a null return.
        /// </summary>
        [DispId(1610743813), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DFace Add3DFace([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In, Optional, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point4);
        /// <summary>
        /// M and N go across as plain ints beside the vertex collection. This declaration does
        /// nothing to relate them to the number of points in Vertices; the server receives them as
        /// given.
        /// </summary>
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPolygonMesh Add3DMesh([In] int M, [In] int N, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        [DispId(1610743815), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DPolyline Add3DPoly([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        /// <summary>
        /// Center goes as an interface pointer and the three doubles by value. The declaration does
        /// not fix the units of StartAngle and EndAngle; they pass through unchanged.
        /// </summary>
        [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixArc AddArc([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double Radius, [In] double StartAngle, [In] double EndAngle);
        /// <summary>
        /// Mode travels as the ZcAttributeMode enum's underlying value. Prompt, Tag and Value are
        /// each marshaled to a BSTR, so the server receives its own string copies.
        /// </summary>
        [DispId(1610743817), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixAttribute AddAttribute([In] double Height, [In] ZcAttributeMode Mode, [In, MarshalAs(UnmanagedType.BStr)] string Prompt, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In, MarshalAs(UnmanagedType.BStr)] string Tag, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(1610743818), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddBox([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Origin, [In] double Length, [In] double Width, [In] double Height);
        [DispId(1610743819), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixCircle AddCircle([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double Radius);
        [DispId(1610743820), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddCone([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double BaseRadius, [In] double Height);
        [DispId(1610743821), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddCylinder([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double Radius, [In] double Height);
        /// <summary>
        /// This and AddDimAngular have the same four-point parameter shape but separate DispIds and
        /// vtable slots, so they reach different native methods.
        /// </summary>
        [DispId(1610743822), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDim3PointAngular AddDim3PointAngular([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        [DispId(1610743823), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDimAligned AddDimAligned([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        [DispId(1610743824), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDimAngular AddDimAngular([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        [DispId(1610743825), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDimDiametric AddDimDiametric([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint FarChordPoint, [In] double LeaderLength);
        /// <summary>
        /// UseXAxis is marshaled with the default bool rules for COM interop. The parameter name is
        /// spelled DefintionPoint; named-argument callers must use that exact spelling.
        /// </summary>
        [DispId(1610743826), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDimOrdinate AddDimOrdinate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint DefintionPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint LeaderEndPoint, [In] bool UseXAxis);
        [DispId(1610743827), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDimRadial AddDimRadial([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [In] double LeaderLength);
        [DispId(1610743828), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDimRotated AddDimRotated([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint DimLineLocation, [In] double Rotation);
        [DispId(1610743829), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEllipse AddEllipse([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixVector MajorAxis, [In] double RadiusRatio);
        /// <summary>
        /// Associativity defaults to true. C# copies default values into each call site at compile
        /// time, so changing a default here affects only callers that are recompiled. The same
        /// holds for every defaulted parameter in this interface.
        /// </summary>
        [DispId(1610743830), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixHatch AddHatch([In] ZcHatchType PatternType, [In, MarshalAs(UnmanagedType.BStr)] string PatternName, [In] bool Associativity = true);
        /// <summary>
        /// Omitting ScaleFactor and RotationAngle sends 1.0 and 0.0. ImageFile goes as a BSTR path,
        /// and resolving it is left to the server.
        /// </summary>
        [DispId(1610743831), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixRasterImage AddRaster([In, MarshalAs(UnmanagedType.BStr)] string ImageFile, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double ScaleFactor = 1.0, [In] double RotationAngle = 0.0);
        [DispId(1610743832), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixXline AddXline([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        /// <summary>
        /// Annotation is Optional and comes before the defaulted Type. To set Type without an
        /// annotation, callers use a named argument or pass Annotation explicitly. When both are
        /// omitted, Type goes as zcLineNoArrow.
        /// </summary>
        [DispId(1610743833), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixLeader AddLeader([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Points, [In, Optional, MarshalAs(UnmanagedType.Interface)] ZaldelixEntity Annotation, [In] ZcLeaderType Type = ZcLeaderType.zcLineNoArrow);
        [DispId(1610743834), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixLWPolyline AddLightWeightPolyline([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        [DispId(1610743835), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixLine AddLine([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint StartPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint EndPoint);
        [DispId(1610743836), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMText AddMText([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double Width, [In, MarshalAs(UnmanagedType.BStr)] string Text);
        [DispId(1610743837), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPointEntity AddPointEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point);
        [DispId(1610743838), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPolyline AddPolyline([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        /// <summary>
        /// ListOfFaceIndices is an object marshaled as a VARIANT. A managed array passed here
        /// reaches the server as a SAFEARRAY inside that VARIANT, so callers supply the indices as
        /// an array boxed in object.
        /// </summary>
        [DispId(1610743839), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPolyfaceMesh AddPolyfaceMesh([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices, [In, MarshalAs(UnmanagedType.Struct)] object ListOfFaceIndices);
        [DispId(1610743840), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixRay AddRay([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(1610743841), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSolid AddSolid([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In, Optional, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point4);
        [DispId(1610743842), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddSphere([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double Radius);
        /// <summary>
        /// Points is declared ref but marked [In], so the interface pointer is passed by reference
        /// while marshaling is limited to the inbound direction. Callers must pass a variable with
        /// ref, not a plain expression.
        /// </summary>
        [DispId(1610743843), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSpline AddSpline([In, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoints Points, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixVector StartTangent, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixVector EndTangent);
        [DispId(1610743844), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixText AddText([In, MarshalAs(UnmanagedType.BStr)] string TextString, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double Height);
        [DispId(1610743845), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixTolerance AddTolerance([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixVector Direction);
        [DispId(1610743846), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddTorus([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double TorusRadius, [In] double TubeRadius);
        [DispId(1610743847), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixTrace AddTrace([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Points);
        [DispId(1610743848), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddWedge([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Origin, [In] double Length, [In] double Width, [In] double Height);
        [DispId(1610743849), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddEllipticalCone([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pCenter, [In] double MajorRadius, [In] double MinorRadius, [In] double Height);
        [DispId(1610743850), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddEllipticalCylinder([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double MajorRadius, [In] double MinorRadius, [In] double Height);
        /// <summary>
        /// The profile must be a region object. Height and TaperAngle pass as doubles, and this
        /// declaration does not check or convert their values.
        /// </summary>
        [DispId(1610743851), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddExtrudedSolid([In, MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pProfile, [In] double Height, [In] double TaperAngle);
        [DispId(1610743852), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddExtrudedSolidAlongPath([In, MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pProfile, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixEntity pPath);
        [DispId(1610743853), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Zaldelix3DSolid AddRevolvedSolid([In, MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pProfile, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pAxisPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixVector pDir, [In] double Angle);
        /// <summary>
        /// Only PathName, Name and InsertionPoint are required. A call with just those three sends
        /// unit scales of 1.0, rotation 0.0 and bOverlay false.
        /// </summary>
        [DispId(1610743854), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixExternalReference AttachExternalReference([In, MarshalAs(UnmanagedType.BStr)] string PathName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double XScale = 1.0, [In] double YScale = 1.0, [In] double ZScale = 1.0, [In] double Rotation = 0.0, [In] bool bOverlay = false);
        /// <summary>
        /// With defaults the block is inserted at scale 1.0 on each axis with no rotation.
        /// BlockName is passed as a BSTR, and how an unknown name is handled is up to the server,
        /// reported through an exception if it returns a failing HRESULT.
        /// </summary>
        [DispId(1610743855), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixBlockReference InsertBlock([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In, MarshalAs(UnmanagedType.BStr)] string BlockName, [In] double XScale = 1.0, [In] double YScale = 1.0, [In] double ZScale = 1.0, [In] double Rotation = 0.0);
        [DispId(1610743856), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixShape AddShape([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double Height = 1.0, [In] double Rotation = 0.0);
        /// <summary>
        /// Both the argument and the result are VARIANTs typed object. Callers pass the source
        /// objects inside an object and must inspect or cast what comes back, since the declaration
        /// gives it no element type.
        /// </summary>
        [DispId(1610743857), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object AddRegion([In, MarshalAs(UnmanagedType.Struct)] object ObjectList);
        [DispId(1610743858), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMLine AddMLine([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);
        /// <summary>
        /// This and the following members use a separate DispId range from the Add methods, but
        /// late-bound callers depend only on each exact value matching the server. DeleteOriginals
        /// defaults to true when omitted.
        /// </summary>
        [DispId(1610809355), MethodImpl(MethodImplOptions.InternalCall)]
        void AddItems([In, MarshalAs(UnmanagedType.Interface)] ZaldelixSelectionSet Entities, [In] bool DeleteOriginals = true);
        /// <summary>
        /// TypeArray and DataArray are ref VARIANTs marshaled in both directions. The callee can
        /// replace them, and the caller reads the filled values from its own variables after the
        /// call.
        /// </summary>
        [DispId(1610809356), MethodImpl(MethodImplOptions.InternalCall)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Unlike GetXData, both arrays are passed by value as inbound VARIANTs, so nothing the
        /// server does to them is copied back.
        /// </summary>
        [DispId(1610809357), MethodImpl(MethodImplOptions.InternalCall)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        /// <summary>
        /// Delete, Bind, Detach, Unload and Reload take no arguments and return nothing. Each one's
        /// only channel for failure is the exception the runtime raises from a failing HRESULT.
        /// </summary>
        [DispId(1610809358), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete();
        [DispId(1610809359), MethodImpl(MethodImplOptions.InternalCall)]
        void Bind();
        [DispId(1610809360), MethodImpl(MethodImplOptions.InternalCall)]
        void Detach();
        [DispId(1610809361), MethodImpl(MethodImplOptions.InternalCall)]
        void Unload();
        [DispId(1610809362), MethodImpl(MethodImplOptions.InternalCall)]
        void Reload();
        /// <summary>
        /// FileName is passed as a BSTR, and the declaration leaves path checks to the server.
        /// </summary>
        [DispId(1610809363), MethodImpl(MethodImplOptions.InternalCall)]
        void WBlock([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// The int result is the marshaled return value; the runtime turns the COM out-parameter
        /// into this return because PreserveSig is absent.
        /// </summary>
        [DispId(1610809364), MethodImpl(MethodImplOptions.InternalCall)]
        int _handitem();
    }
}
