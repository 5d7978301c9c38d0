/*
 * Exposes a COM object to .NET code as a class whose members all have no managed body: each one is
 * extern and InternalCall, so the runtime forwards every call across COM interop and converts
 * arguments and results as the MarshalAs attributes direct. The members fall into three groups:
 * collection access through an enumerator and an indexed Item, a long run of Add and Insert calls
 * that take point, vector, region or string inputs and return typed interface objects, and
 * trailing void calls that act on the object itself. The class keeps no managed fields, so no call
 * depends on another having run first in managed code.
 */
namespace ZaldeLix;
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

/// <summary>
/// ComImport with this Guid makes "new ZaldelixBlockClass()" create the object through COM by that
/// class id rather than run a managed constructor. FCanCreate marks the coclass as creatable, and
/// ClassInterfaceType.None generates no class interface, so callers reach members through the
/// implemented interfaces. DefaultMember names Item for late-bound callers and languages that honor
/// it. Because Item is a method, not a property, C# makes no indexer from it and code writes
/// Item(i). Because the class implements both interfaces, every signature here must keep matching
/// their declarations or the class stops compiling.
/// </summary>
[ComImport]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[Guid("99DDFB5C-C9FC-48A8-A4B9-A55736D81CDB")]
[ClassInterface(ClassInterfaceType.None)]
[DefaultMember("Item")]
public class ZaldelixBlockClass : IIcadBlock, ZaldelixBlock
{
	/// <summary>
	/// DispId -4 is the standard dispatch id for a new enumerator. The custom marshaler wraps the
	/// enumerator object that COM returns in a managed IEnumerator, which is what lets foreach walk
	/// this object. FRestricted hides the member from type-library browsers but still lets it be
	/// called.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
	[DispId(-4)]
	[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	public virtual extern IEnumerator GetEnumerator();

	/// <summary>
	/// DispId 0 is the standard default-value dispatch id, matching the DefaultMember attribute on
	/// the class. The result comes back as a plain IDispatch wrapped in object, so the caller casts
	/// it to the interface it expects.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0)]
	[return: MarshalAs(UnmanagedType.IDispatch)]
	public virtual extern object Item([In] int Index);

	/// <summary>
	/// Point4 is marked Optional with no default value, so C# callers may leave it out and pass
	/// only three points. AddSolid further down takes its points the same way.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743813)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DFace Add3DFace([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In][Optional][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point4);

	/// <summary>
	/// From here on, the dispatch ids rise by one per method. Late-bound callers reach a method by
	/// its number alone, so changing one sends their calls to a different method or to none.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743814)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixPolygonMesh Add3DMesh([In] int M, [In] int N, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743815)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DPolyline Add3DPoly([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743816)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixArc AddArc([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double Radius, [In] double StartAngle, [In] double EndAngle);

	/// <summary>
	/// Mode crosses as the integer value of the enum, and the three strings cross as BSTRs. The
	/// order of the Prompt, InsertionPoint, Tag and Value arguments is fixed by position, so
	/// swapping the two string arguments compiles but sends different text.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743817)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixAttribute AddAttribute([In] double Height, [In] ZcAttributeMode Mode, [In][MarshalAs(UnmanagedType.BStr)] string Prompt, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In][MarshalAs(UnmanagedType.BStr)] string Tag, [In][MarshalAs(UnmanagedType.BStr)] string Value);

	/// <summary>
	/// AddBox returns the shared Zaldelix3DSolid interface, as do the cone, cylinder, sphere,
	/// torus, wedge, elliptical, extruded and revolved calls below. Code that receives any of these
	/// solids can therefore handle them with one type.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743818)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddBox([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Origin, [In] double Length, [In] double Width, [In] double Height);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743819)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixCircle AddCircle([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double Radius);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743820)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddCone([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double BaseRadius, [In] double Height);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743821)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddCylinder([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double Radius, [In] double Height);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743822)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixDim3PointAngular AddDim3PointAngular([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint TextLocation);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743823)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixDimAligned AddDimAligned([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint TextLocation);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743824)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixDimAngular AddDimAngular([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint TextLocation);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743825)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixDimDiametric AddDimDiametric([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint FarChordPoint, [In] double LeaderLength);

	/// <summary>
	/// In COM interop, a bool parameter is marshaled by default as a VARIANT_BOOL, so UseXAxis
	/// arrives on the COM side as that two-byte flag and not as a one-byte value.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743826)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixDimOrdinate AddDimOrdinate([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint DefintionPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint LeaderEndPoint, [In] bool UseXAxis);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743827)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixDimRadial AddDimRadial([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [In] double LeaderLength);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743828)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixDimRotated AddDimRotated([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint DimLineLocation, [In] double Rotation);

	/// <summary>
	/// The major axis is passed as a ZaldelixVector interface, not as a point, and RadiusRatio is a
	/// bare double that crosses unchanged.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743829)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixEllipse AddEllipse([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector MajorAxis, [In] double RadiusRatio);

	/// <summary>
	/// C# copies default values into each call site at compile time. A call AddHatch(type, name)
	/// therefore compiles to AddHatch(type, name, true), and editing the default here affects
	/// callers only once they are rebuilt.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743830)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixHatch AddHatch([In] ZcHatchType PatternType, [In][MarshalAs(UnmanagedType.BStr)] string PatternName, [In] bool Associativity = true);

	/// <summary>
	/// A call AddRaster(file, pt) compiles to AddRaster(file, pt, 1d, 0d), filling in the scale
	/// factor and rotation angle from these defaults.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743831)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixRasterImage AddRaster([In][MarshalAs(UnmanagedType.BStr)] string ImageFile, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double ScaleFactor = 1d, [In] double RotationAngle = 0d);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743832)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixXline AddXline([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);

	/// <summary>
	/// Annotation is Optional with no default, and Type defaults to zcLineNoArrow. To choose a
	/// leader type without an annotation, a caller can omit Annotation and pass Type by name, as in
	/// AddLeader(pts, Type: t).
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743833)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixLeader AddLeader([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Points, [In][Optional][MarshalAs(UnmanagedType.Interface)] ZaldelixEntity Annotation, [In] ZcLeaderType Type = ZcLeaderType.zcLineNoArrow);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743834)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixLWPolyline AddLightWeightPolyline([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743835)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixLine AddLine([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint StartPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint EndPoint);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743836)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixMText AddMText([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double Width, [In][MarshalAs(UnmanagedType.BStr)] string Text);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743837)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixPointEntity AddPointEntity([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743838)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixPolyline AddPolyline([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);

	/// <summary>
	/// ListOfFaceIndices is typed object and marshaled as a VARIANT, so whatever the caller
	/// supplies is wrapped as it stands. The compiler checks nothing about its shape.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743839)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixPolyfaceMesh AddPolyfaceMesh([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices, [In][MarshalAs(UnmanagedType.Struct)] object ListOfFaceIndices);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743840)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixRay AddRay([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743841)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixSolid AddSolid([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In][Optional][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point4);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743842)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddSphere([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double Radius);

	/// <summary>
	/// Points is passed by ref, unlike the other vertex parameters, so the callee may hand back a
	/// different ZaldelixPoints reference. Callers should not assume their variable is left unchanged.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743843)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixSpline AddSpline([In][MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoints Points, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector StartTangent, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector EndTangent);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743844)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixText AddText([In][MarshalAs(UnmanagedType.BStr)] string TextString, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double Height);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743845)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixTolerance AddTolerance([In][MarshalAs(UnmanagedType.BStr)] string Text, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Direction);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743846)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddTorus([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double TorusRadius, [In] double TubeRadius);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743847)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixTrace AddTrace([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Points);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743848)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddWedge([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Origin, [In] double Length, [In] double Width, [In] double Height);

	/// <summary>
	/// Parameter names are part of the surface for C# named arguments. Here the center is called
	/// pCenter while AddEllipticalCylinder calls it Center, so renaming either one breaks callers
	/// that pass that argument by name.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743849)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddEllipticalCone([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pCenter, [In] double MajorRadius, [In] double MinorRadius, [In] double Height);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743850)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddEllipticalCylinder([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double MajorRadius, [In] double MinorRadius, [In] double Height);

	/// <summary>
	/// The profile must be a ZaldelixRegion. AddRegion, further down, returns its result only as a
	/// VARIANT, so its result has to be cast before it can be passed here.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743851)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddExtrudedSolid([In][MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pProfile, [In] double Height, [In] double TaperAngle);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743852)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddExtrudedSolidAlongPath([In][MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pProfile, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixEntity pPath);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743853)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern Zaldelix3DSolid AddRevolvedSolid([In][MarshalAs(UnmanagedType.Interface)] ZaldelixRegion pProfile, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint pAxisPoint, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector pDir, [In] double Angle);

	/// <summary>
	/// A call with only a path, a name and a point compiles to XScale 1, YScale 1, ZScale 1,
	/// Rotation 0 and bOverlay false. bOverlay is marshaled as a VARIANT_BOOL like the other bool
	/// parameters.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743854)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixExternalReference AttachExternalReference([In][MarshalAs(UnmanagedType.BStr)] string PathName, [In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double XScale = 1d, [In] double YScale = 1d, [In] double ZScale = 1d, [In] double Rotation = 0d, [In] bool bOverlay = false);

	/// <summary>
	/// InsertBlock(pt, "name") becomes InsertBlock(pt, "name", 1d, 1d, 1d, 0d). The block is chosen
	/// by the BlockName string, not by an object reference.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743855)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixBlockReference InsertBlock([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In][MarshalAs(UnmanagedType.BStr)] string BlockName, [In] double XScale = 1d, [In] double YScale = 1d, [In] double ZScale = 1d, [In] double Rotation = 0d);

	/// <summary>
	/// Height defaults to 1 and Rotation to 0, so AddShape(name, pt) compiles to AddShape(name, pt,
	/// 1d, 0d).
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743856)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixShape AddShape([In][MarshalAs(UnmanagedType.BStr)] string Name, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double Height = 1d, [In] double Rotation = 0d);

	/// <summary>
	/// Unlike the other Add calls, both the input and the result are untyped VARIANTs. The caller
	/// has to inspect or cast the returned object, because the signature does not say what it
	/// holds.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743857)]
	[return: MarshalAs(UnmanagedType.Struct)]
	public virtual extern object AddRegion([In][MarshalAs(UnmanagedType.Struct)] object ObjectList);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610743858)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern ZaldelixMLine AddMLine([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Vertices);

	/// <summary>
	/// The dispatch ids jump to a second numeric range starting here, and late-bound callers depend
	/// on those numbers just as on the first range. DeleteOriginals defaults to true when omitted.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809355)]
	public virtual extern void AddItems([In][MarshalAs(UnmanagedType.Interface)] ZaldelixSelectionSet Entities, [In] bool DeleteOriginals = true);

	/// <summary>
	/// The results come back through the two In/Out ref parameters, so the caller passes variables
	/// and reads them after the call. Each is marshaled as a VARIANT in both directions.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809356)]
	public virtual extern void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);

	/// <summary>
	/// SetXData takes the same two VARIANT arrays as GetXData, but by value, so nothing is written
	/// back to the caller's variables.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809357)]
	public virtual extern void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);

	/// <summary>
	/// None of these void calls opts out of HRESULT translation. A failing HRESULT from the COM
	/// side therefore surfaces as a managed exception, not as a return value to check.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809358)]
	public virtual extern void Delete();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809359)]
	public virtual extern void Bind();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809360)]
	public virtual extern void Detach();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809361)]
	public virtual extern void Unload();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809362)]
	public virtual extern void Reload();

	/// <summary>
	/// The file name crosses as a BSTR. As with the calls above, any failure arrives as an
	/// exception.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809363)]
	public virtual extern void WBlock([In][MarshalAs(UnmanagedType.BStr)] string FileName);

	/// <summary>
	/// The int result crosses as a plain 32-bit value with no marshaling attribute. A failing
	/// HRESULT still turns into an exception, as it does for the other calls.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1610809364)]
	public virtual extern int _handitem();
}
