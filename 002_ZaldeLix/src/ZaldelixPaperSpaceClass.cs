#pragma warning disable 1591

namespace ZaldeLix
{
    using System = global::System;

    /// <summary>
    /// ComImport with GuidAttribute makes `new ZaldelixPaperSpaceClass()` ask COM to activate the
    /// class registered under that GUID and return a runtime callable wrapper, and activation
    /// failure throws instead of returning. DefaultMember names Item as the default member for
    /// reflection and late-bound callers. ClassInterfaceType.None generates no class interface, so
    /// COM sees this object only through the two interfaces listed below. Returned wrappers keep
    /// their COM objects alive until collected or released with Marshal.ReleaseComObject.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Reflection.DefaultMemberAttribute("Item")]
    [System.Runtime.InteropServices.GuidAttribute("3FE4DA7A-81AF-422B-BC9C-3B2188931821")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class ZaldelixPaperSpaceClass : ZaldeLix.IIcadPaperSpace, ZaldeLix.ZaldelixPaperSpace
    {
        /// <summary>
        /// Dispatch ID -4 is the standard COM enumeration ID, and the custom marshaler turns the
        /// IEnumVARIANT the server returns into a .NET IEnumerator. Because the class has a public
        /// GetEnumerator, C# foreach works on it directly, each element arriving as object that the
        /// caller must cast. TypeLibFunc flag 1 is FRestricted, which hides the method from
        /// macro-language callers without changing its use from .NET.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Dispatch ID 0 makes this the default member for late-bound callers, matching the
        /// DefaultMember attribute on the class. The result comes back as an IDispatch pointer
        /// typed only as object, so callers cast it to the entity interface they expect. A cast to
        /// the wrong interface fails at runtime with InvalidCastException, not at compile time. The
        /// int index is passed unchanged, and this side does no range check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(0)))]
        public virtual extern object Item([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Each point travels as an interface pointer, so callers pass ZaldelixPoint objects, not
        /// coordinates. Point4 is marked Optional with no default value, so a C# caller may leave
        /// it out, and then null is passed and the server receives a null interface pointer. A
        /// failing HRESULT from the server is raised as an exception instead of a null return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        public virtual extern Zaldelix3DFace Add3DFace([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point3, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point4);
        
        /// <summary>
        /// M and N are plain ints passed by value. No check against the number of points in
        /// Vertices happens on this side, so any mismatch is for the server to reject.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern ZaldelixPolygonMesh Add3DMesh([System.Runtime.InteropServices.In()] int M, [System.Runtime.InteropServices.In()] int N, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// The vertex list is passed as one interface pointer, not an array, so the caller builds a
        /// ZaldelixPoints object first and may reuse it after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        public virtual extern Zaldelix3DPolyline Add3DPoly([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// Radius and both angles pass unchanged as doubles. This code fixes no angle unit and no
        /// range, so values out of range surface only as an exception from the server's HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern ZaldelixArc AddArc([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double Radius, [System.Runtime.InteropServices.In()] double StartAngle, [System.Runtime.InteropServices.In()] double EndAngle);
        
        /// <summary>
        /// Prompt, Tag and Value are all strings, so passing them in the wrong position still
        /// compiles. Callers should keep the order Height, Mode, Prompt, InsertionPoint, Tag,
        /// Value, or use named arguments. Each string is marshalled as a BSTR, a null string
        /// becomes a null BSTR, and the ZcAttributeMode enum is passed as its underlying integer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        public virtual extern ZaldelixAttribute AddAttribute([System.Runtime.InteropServices.In()] double Height, [System.Runtime.InteropServices.In()] ZcAttributeMode Mode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Tag, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// Length, Width and Height are three adjacent doubles, so a swap compiles silently. The
        /// return type is the same Zaldelix3DSolid that the cone, cylinder, sphere, torus and wedge
        /// methods give, so the type alone does not show which method made an object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        public virtual extern Zaldelix3DSolid AddBox([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Origin, [System.Runtime.InteropServices.In()] double Length, [System.Runtime.InteropServices.In()] double Width, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// This is the smallest of the point-and-radius calls: one interface pointer and one
        /// double, returned as a ZaldelixCircle wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        public virtual extern ZaldelixCircle AddCircle([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double Radius);
        
        /// <summary>
        /// BaseRadius and Height are passed unchanged as doubles, with no sign or zero check on
        /// this side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        public virtual extern Zaldelix3DSolid AddCone([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double BaseRadius, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// This has the same parameter shape as AddCone, a center with two doubles, but a different
        /// dispatch ID, so the two calls cannot be swapped by changing only the name of a
        /// late-bound call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        public virtual extern Zaldelix3DSolid AddCylinder([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double Radius, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// This has the same four-point parameter list as AddDimAngular but a different dispatch ID
        /// and return type. Calling the wrong one still compiles, so only the return type
        /// distinguishes the two at a call site.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        public virtual extern ZaldelixDim3PointAngular AddDim3PointAngular([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        
        /// <summary>
        /// Both extension points and the text location are passed as separate interface pointers,
        /// and any of them may be the same ZaldelixPoint object if the caller chooses.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        public virtual extern ZaldelixDimAligned AddDimAligned([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        
        /// <summary>
        /// See AddDim3PointAngular: the parameter names and types match exactly, so named-argument
        /// calls cannot tell the two apart either. The result is typed ZaldelixDimAngular.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        public virtual extern ZaldelixDimAngular AddDimAngular([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint AngleVertex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint FirstEndPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint SecondEndPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint TextLocation);
        
        /// <summary>
        /// The two chord points travel as interface pointers and LeaderLength as a double passed
        /// without any range check here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        public virtual extern ZaldelixDimDiametric AddDimDiametric([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint FarChordPoint, [System.Runtime.InteropServices.In()] double LeaderLength);
        
        /// <summary>
        /// UseXAxis is a bool, which COM interop marshals by default as a VARIANT_BOOL (-1 for
        /// true, 0 for false). The first parameter is spelled DefintionPoint, and callers using
        /// named arguments must use that exact spelling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        public virtual extern ZaldelixDimOrdinate AddDimOrdinate([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint DefintionPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint LeaderEndPoint, [System.Runtime.InteropServices.In()] bool UseXAxis);
        
        /// <summary>
        /// Takes a center and a chord point plus a leader length; apart from the first point's
        /// name, this matches AddDimDiametric's shape, so positional swaps between the two compile.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        public virtual extern ZaldelixDimRadial AddDimRadial([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ChordPoint, [System.Runtime.InteropServices.In()] double LeaderLength);
        
        /// <summary>
        /// This is the only dimension call with a trailing Rotation double. Its four arguments are
        /// positional, and nothing here checks that DimLineLocation differs from the extension
        /// points.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        public virtual extern ZaldelixDimRotated AddDimRotated([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint ExtPoint2, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint DimLineLocation, [System.Runtime.InteropServices.In()] double Rotation);
        
        /// <summary>
        /// MajorAxis is a ZaldelixVector, not a point, so a point object cannot be passed there.
        /// RadiusRatio is a bare double sent unchanged, with no check that it lies in any range.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        public virtual extern ZaldelixEllipse AddEllipse([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector MajorAxis, [System.Runtime.InteropServices.In()] double RadiusRatio);
        
        /// <summary>
        /// Associativity defaults to true, and C# writes default values into each call site at
        /// compile time. Changing this default therefore affects only callers rebuilt against the
        /// new declaration. The pattern type enum is sent as its integer value and the name as a
        /// BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        public virtual extern ZaldelixHatch AddHatch([System.Runtime.InteropServices.In()] ZcHatchType PatternType, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PatternName, [System.Runtime.InteropServices.In()] bool Associativity = true);
        
        /// <summary>
        /// When ScaleFactor and RotationAngle are omitted, the call site supplies 1d and 0d, so
        /// AddRaster(file, pt) sends (file, pt, 1, 0). The image path is passed as a BSTR exactly
        /// as given.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        public virtual extern ZaldelixRasterImage AddRaster([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ImageFile, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double ScaleFactor = 1d, [System.Runtime.InteropServices.In()] double RotationAngle = 0d);
        
        /// <summary>
        /// Two interface-pointer points and nothing else. The same shape as AddRay, but with a
        /// different dispatch ID and return type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        public virtual extern ZaldelixXline AddXline([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2);
        
        /// <summary>
        /// Annotation is optional with no default, so an omitted annotation arrives at the server
        /// as null. Type defaults to zcLineNoArrow at the call site. A caller can skip Annotation
        /// and still set Type by naming it, for example AddLeader(pts, Type: someType).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        public virtual extern ZaldelixLeader AddLeader([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Points, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixEntity Annotation, [System.Runtime.InteropServices.In()] ZcLeaderType Type = ZcLeaderType.zcLineNoArrow);
        
        /// <summary>
        /// Passes the whole vertex list as one interface pointer and returns a lightweight-polyline
        /// wrapper; compare AddPolyline and Add3DPoly, which take the same argument and differ only
        /// in dispatch ID and return type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        public virtual extern ZaldelixLWPolyline AddLightWeightPolyline([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// Start and end points are separate interface pointers; nothing here prevents passing the
        /// same object for both.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        public virtual extern ZaldelixLine AddLine([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint StartPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint EndPoint);
        
        /// <summary>
        /// Unlike AddText, the point comes first and the string last, with a Width double between
        /// them, so code moved between the two calls must reorder its arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743836)]
        public virtual extern ZaldelixMText AddMText([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double Width, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text);
        
        /// <summary>
        /// The single point is passed as an interface pointer and the returned wrapper is typed
        /// ZaldelixPointEntity, distinct from the ZaldelixPoint input type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        public virtual extern ZaldelixPointEntity AddPointEntity([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point);
        
        /// <summary>
        /// Takes the same ZaldelixPoints argument as AddLightWeightPolyline, and only the dispatch
        /// ID and return interface differ.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        public virtual extern ZaldelixPolyline AddPolyline([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// ListOfFaceIndices is an object marshalled as a VARIANT, so its static type gives no
        /// check: an int[] such as {1, 2, 3, 4} is sent as a VARIANT holding a SAFEARRAY of 4-byte
        /// integers. What layout the server accepts is decided on its side, and a rejected value
        /// surfaces as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        public virtual extern ZaldelixPolyfaceMesh AddPolyfaceMesh([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ListOfFaceIndices);
        
        /// <summary>
        /// This has the same parameters as AddXline. Swapping the two calls compiles and changes
        /// only which dispatch ID is invoked and which wrapper type comes back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        public virtual extern ZaldelixRay AddRay([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2);
        
        /// <summary>
        /// This has the same parameter shape as Add3DFace, including an optional Point4 that
        /// arrives as null when omitted, but it returns a ZaldelixSolid, not a 3D solid or face.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743841)]
        public virtual extern ZaldelixSolid AddSolid([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point3, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point4);
        
        /// <summary>
        /// Center and Radius only; the result is another Zaldelix3DSolid, indistinguishable by type
        /// from the other solid-creating calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743842)]
        public virtual extern Zaldelix3DSolid AddSphere([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double Radius);
        
        /// <summary>
        /// Points is declared ref but marked [In], so callers must pass a variable with the ref
        /// keyword, and marshalling is declared inward only. The two tangents are vectors, not
        /// points.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743843)]
        public virtual extern ZaldelixSpline AddSpline([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldelixPoints Points, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector StartTangent, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector EndTangent);
        
        /// <summary>
        /// Here the string comes first, then the point, then Height. AddMText puts the point first,
        /// so the two signatures are not interchangeable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743844)]
        public virtual extern ZaldelixText AddText([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TextString, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// Text travels as a BSTR, the insertion point as a point interface, and Direction as a
        /// vector interface, so a point object cannot be passed as the direction.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        public virtual extern ZaldelixTolerance AddTolerance([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Direction);
        
        /// <summary>
        /// TorusRadius and TubeRadius are both doubles in adjacent positions, so a swap compiles
        /// and is passed unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
        public virtual extern Zaldelix3DSolid AddTorus([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double TorusRadius, [System.Runtime.InteropServices.In()] double TubeRadius);
        
        /// <summary>
        /// Takes only a ZaldelixPoints list, like the polyline calls, and returns a ZaldelixTrace
        /// wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743847)]
        public virtual extern ZaldelixTrace AddTrace([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Points);
        
        /// <summary>
        /// The signature matches AddBox exactly, with an origin and three doubles, so only the
        /// method name and dispatch ID decide which call is made.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        public virtual extern Zaldelix3DSolid AddWedge([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Origin, [System.Runtime.InteropServices.In()] double Length, [System.Runtime.InteropServices.In()] double Width, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// The center parameter is named pCenter here but Center in AddEllipticalCylinder, so
        /// named-argument calls cannot be switched between the two by renaming the method alone.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743849)]
        public virtual extern Zaldelix3DSolid AddEllipticalCone([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint pCenter, [System.Runtime.InteropServices.In()] double MajorRadius, [System.Runtime.InteropServices.In()] double MinorRadius, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// Both radii and the height are doubles passed unchanged, and nothing here orders
        /// MajorRadius against MinorRadius.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743850)]
        public virtual extern Zaldelix3DSolid AddEllipticalCylinder([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] double MajorRadius, [System.Runtime.InteropServices.In()] double MinorRadius, [System.Runtime.InteropServices.In()] double Height);
        
        /// <summary>
        /// The profile must already be a ZaldelixRegion interface. AddRegion returns only an
        /// object, so a caller feeding its result here must cast it first. Height and TaperAngle
        /// are sent unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        public virtual extern Zaldelix3DSolid AddExtrudedSolid([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixRegion pProfile, [System.Runtime.InteropServices.In()] double Height, [System.Runtime.InteropServices.In()] double TaperAngle);
        
        /// <summary>
        /// The path is typed as the general ZaldelixEntity, so the compiler accepts any entity
        /// wrapper, and whether a given entity is a usable path is decided by the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        public virtual extern Zaldelix3DSolid AddExtrudedSolidAlongPath([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixRegion pProfile, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixEntity pPath);
        
        /// <summary>
        /// The axis is given as a point plus a direction vector, and Angle is a double with no unit
        /// or range fixed by this code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743853)]
        public virtual extern Zaldelix3DSolid AddRevolvedSolid([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixRegion pProfile, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint pAxisPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector pDir, [System.Runtime.InteropServices.In()] double Angle);
        
        /// <summary>
        /// Five trailing parameters have call-site defaults: AttachExternalReference(path, name,
        /// pt) sends XScale, YScale and ZScale of 1, Rotation 0 and bOverlay false. bOverlay is
        /// marshalled as a VARIANT_BOOL like the other bool parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743854)]
        public virtual extern ZaldelixExternalReference AttachExternalReference([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathName, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double XScale = 1d, [System.Runtime.InteropServices.In()] double YScale = 1d, [System.Runtime.InteropServices.In()] double ZScale = 1d, [System.Runtime.InteropServices.In()] double Rotation = 0d, [System.Runtime.InteropServices.In()] bool bOverlay = false);
        
        /// <summary>
        /// With defaults, InsertBlock(pt, "A") sends (pt, "A", 1, 1, 1, 0). Unlike
        /// AttachExternalReference, the point comes before the name string here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743855)]
        public virtual extern ZaldelixBlockReference InsertBlock([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BlockName, [System.Runtime.InteropServices.In()] double XScale = 1d, [System.Runtime.InteropServices.In()] double YScale = 1d, [System.Runtime.InteropServices.In()] double ZScale = 1d, [System.Runtime.InteropServices.In()] double Rotation = 0d);
        
        /// <summary>
        /// Height defaults to 1d and Rotation to 0d at the call site, and Name is passed as a BSTR
        /// before the insertion point.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743856)]
        public virtual extern ZaldelixShape AddShape([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [System.Runtime.InteropServices.In()] double Height = 1d, [System.Runtime.InteropServices.In()] double Rotation = 0d);
        
        /// <summary>
        /// Both the argument and the result are VARIANTs typed as object: an object[] of entity
        /// wrappers is sent as a SAFEARRAY of VARIANTs, and whatever comes back must be cast by the
        /// caller to the type it actually holds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743857)]
        public virtual extern object AddRegion([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ObjectList);
        
        /// <summary>
        /// Takes only the vertex list as one interface pointer and returns a ZaldelixMLine wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
        public virtual extern ZaldelixMLine AddMLine([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Vertices);
        
        /// <summary>
        /// All three parameters are Optional with no default values. Omitting them sends a null
        /// Center and 0d for Width and Height, so a server that checks sizes sees zero, not an
        /// absent value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        public virtual extern ZaldelixPViewport AddPViewport([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] double Width, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] double Height);
        
        /// <summary>
        /// Takes no arguments and returns a ZaldelixDictionary wrapper for this object, obtained
        /// through its own dispatch ID like every other member here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
    }
}
#pragma warning restore 1591
