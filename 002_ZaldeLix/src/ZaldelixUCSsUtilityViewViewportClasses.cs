/*
 * Declares managed wrappers for four COM classes: a collection of ZaldelixUCS objects, a utility
 * object, a view and a viewport. Each class is marked ComImport with a fixed GUID, so constructing
 * one with new makes the runtime ask COM for an object with that class id. Every method is an
 * extern InternalCall whose body is the COM object's own implementation, reached through the
 * interfaces the class lists. The classes have no fields, so all state lives in the COM object
 * behind the wrapper. A failing HRESULT surfaces as a managed exception rather than a return
 * value.
 */
namespace ZaldeLix
{
    /// <summary>
    /// Collection wrapper for ZaldelixUCS objects. It implements IEnumerable, and GetEnumerator
    /// carries dispatch id -4, the standard new-enumerator id. So a foreach over an instance asks
    /// the COM object for its IEnumVARIANT, and the custom marshaler named on GetEnumerator turns
    /// that into a managed IEnumerator. Items then arrive as object and need a cast. DefaultMember
    /// points at Item, which also has dispatch id 0, so late-bound default-member syntax reaches
    /// Item.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("81D93F96-73D2-4A85-AC54-B4C428FA448B"), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Reflection.DefaultMember("Item")]
    public class ZaldelixUCSsClass : IIcadUserCoordSystems, ZaldelixUCSs, System.Collections.IEnumerable
    {
        // Methods
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.InteropServices.DispId(-4), System.Runtime.InteropServices.TypeLibFunc((short) 1), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// All three points are passed as COM interface pointers and the name as a BSTR. The result
        /// comes back as a ZaldelixUCS interface reference wrapped for managed use. Any failure the
        /// COM side reports arrives as an exception, not a null return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020004), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixUCS Add([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Origin, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint XAxis, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint YAxis, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        /// <summary>
        /// The index is a VARIANT (UnmanagedType.Struct), so any boxed value can be passed and the
        /// COM object decides which kinds it accepts. A kind or value it rejects comes back as an
        /// exception from the failing HRESULT. Dispatch id 0 makes Item the value member for
        /// late-bound access.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixUCS Item([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// Wrapper whose methods turn strings into doubles and back, work on ZaldelixPoint values, and
    /// read typed values, most of them with an optional Prompt string. Unlike the other three
    /// classes, it carries no FCanCreate type-library flag and names no default member.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("783CFDD2-58BD-484C-A503-30D3FE84734E"), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class ZaldelixUtilityClass : IIcadUtility, ZaldelixUtility
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x60020002), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Alert([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string message);
        /// <summary>
        /// Both points go across as interface pointers and the angle comes back as a plain double.
        /// The unit of that double is set by the COM side, not by this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020003), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double AngleFromXAxis([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2);
        /// <summary>
        /// Parses a BSTR into a double. Unit is marked Optional with no default-value attribute, so
        /// in C# a caller that omits it passes default(ZcAngleUnits), the enum value 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020004), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double AngleToReal([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Angle, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] ZcAngleUnits Unit);
        /// <summary>
        /// Mirrors AngleToReal for distances: a BSTR in, a double out, with an optional
        /// ZcDistanceUnits that becomes enum value 0 when omitted in C#. RealToString is the
        /// reverse direction, but there the unit is required.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020005), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double DistanceToReal([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Distance, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] ZcDistanceUnits Unit);
        /// <summary>
        /// Precision is a plain int passed through unchanged and not range-checked here, so
        /// negative or large values reach the COM side as given. The BSTR result is converted into
        /// a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020006), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string RealToString([System.Runtime.InteropServices.In] double Value, [System.Runtime.InteropServices.In] ZcDistanceUnits Unit, [System.Runtime.InteropServices.In] int Precision);
        /// <summary>
        /// Angle goes by value and Unit as its integer value. Unlike the parse direction, neither
        /// Unit nor Precision is optional, so every call must supply both.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020007), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string AngleToString([System.Runtime.InteropServices.In] double Angle, [System.Runtime.InteropServices.In] ZcAngleUnits Unit, [System.Runtime.InteropServices.In] int Precision);
        /// <summary>
        /// Sends a BSTR and returns nothing. The only managed-side signal of the outcome is whether
        /// an exception is thrown.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020008), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Prompt([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TextString);
        /// <summary>
        /// Units are named by free strings rather than the Zc unit enums used elsewhere in this
        /// class. A misspelled unit name is therefore caught only by the COM side, which reports
        /// it, if at all, through the HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020009), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double ConvertUnit([System.Runtime.InteropServices.In] double Value, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string From, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string To);
        /// <summary>
        /// InputPoint and SnapMode are In only, and the In marker covers the reference, so the
        /// value to use afterwards is the returned ZaldelixPoint.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000a), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoint EntitySnap([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint InputPoint, [System.Runtime.InteropServices.In] ZcObjectSnapMode SnapMode);
        /// <summary>
        /// Name goes in as a BSTR and the answer comes back as a managed string. There is no
        /// separate success flag, so a caller learns the outcome only from the returned string or
        /// an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000b), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string FindFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Both parameters are Optional reference types without default values. In C# an omitted
        /// one is passed as null, which marshals as a null interface pointer or a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000c), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double GetAngle([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// Unlike GetAngle and GetDistance, Point is required here and only Prompt may be omitted.
        /// The result is an interface pointer wrapped for managed use.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000d), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoint GetCorner([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// Same shape as GetAngle: an optional base point and an optional prompt, with a double
        /// result.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000e), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double GetDistance([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// Object and PickedPoint are ref parameters marked In and Out. C# needs both variables
        /// assigned before the call (null is enough), and the results are read from them
        /// afterwards. Object is marshaled as IDispatch, so what comes back is a late-bound object
        /// that needs a cast or dynamic. Prompt is the only optional argument.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000f), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetEntity([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object Object, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldelixPoint PickedPoint, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// Extends GetEntity's pattern with TransMatrix and ContextData, also in and out.
        /// ContextData is a VARIANT, so its content type is decided by the COM side and arrives
        /// boxed in object. All four ref variables must be assigned before the call in C#, and each
        /// holds what the COM side writes back.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020010), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetSubEntity([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object Object, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldelixPoint PickedPoint, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldelixMatrix TransMatrix, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object ContextData, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// With no arguments, the string it returns can come only from the COM object's own state.
        /// The BSTR becomes a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020011), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetInput();
        /// <summary>
        /// Returns a 32-bit int with no flag for whether a value was read. A non-number outcome is
        /// reported, if at all, by an exception from the HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020012), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetInteger([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// Same signature as GetAngle (optional Point and Prompt, double result) under its own
        /// dispatch id, which is what late-bound callers use to reach it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020013), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double GetOrientation([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// Unlike the other Get methods, the optional base point is a VARIANT (object) rather than
        /// a ZaldelixPoint interface, so any boxed value can be passed. In C#, omitting an optional
        /// object parameter passes Type.Missing, which interop sends as a VARIANT marking the
        /// argument as absent.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020014), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoint GetPoint([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Point, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// Double counterpart of GetInteger, with the same optional Prompt.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020015), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern double GetReal([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// HasSpaces is a required bool placed before the optional Prompt. With no MarshalAs, a
        /// bool on a COM interop method travels as VARIANT_BOOL, so true becomes -1 and false
        /// becomes 0 on the COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020016), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetString([System.Runtime.InteropServices.In] bool HasSpaces, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// From and To are ZcCoordinateSystemTypes passed as integers, and Disp is a bool sent as
        /// VARIANT_BOOL. OCSNormal is an optional VARIANT that goes as Type.Missing when omitted in
        /// C#. The translated point is returned rather than written into OriginPoint's reference.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(0x60020017), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern ZaldelixPoint TranslateCoordinates([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint OriginPoint, [System.Runtime.InteropServices.In] ZcCoordinateSystemTypes From, [System.Runtime.InteropServices.In] ZcCoordinateSystemTypes To, [System.Runtime.InteropServices.In] bool Disp, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object OCSNormal);
        /// <summary>
        /// Bits is a ZcUserInputType passed as its integer value. Keywords is an optional VARIANT
        /// whose accepted contents are set by the COM side; omitted in C#, it goes as Type.Missing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020018), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InitializeUserInput([System.Runtime.InteropServices.In] ZcUserInputType Bits, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Keywords);
        /// <summary>
        /// Takes only an optional Prompt and returns a BSTR as a managed string, so what it can
        /// return depends on state held by the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020019), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetKeyword([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Prompt);
        /// <summary>
        /// Point goes in as an interface, Angle and Distance as doubles by value. The computed
        /// point comes back as a separate interface reference.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002001a), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoint PolarPoint([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point, [System.Runtime.InteropServices.In] double Angle, [System.Runtime.InteropServices.In] double Distance);
        /// <summary>
        /// Color and HighlightFlag are both Optional value types. In C#, an omitted Color passes
        /// ZcColors value 0, and an omitted HighlightFlag passes false, sent as VARIANT_BOOL 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002001b), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PaintLine([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint StartPoint, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint EndPoint, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] ZcColors Color, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] bool HighlightFlag);
        /// <summary>
        /// No arguments and no result. The managed-side outcome is only success or an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002001c), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ShowGraphicScreen();
        /// <summary>
        /// Counterpart of ShowGraphicScreen under its own dispatch id, with the same void,
        /// argument-free shape.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002001d), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ShowTextScreen();
        /// <summary>
        /// Both strings travel as BSTR, and the answer returns as a VARIANT_BOOL turned into a C#
        /// bool. The pattern syntax is defined by the COM side, so it need not follow .NET Regex
        /// rules.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002001e), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool WildCardMatch([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Pattern, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string String);
    }

    /// <summary>
    /// Wrapper for a view object. Its five members share names and dispatch ids with the first five
    /// of ZaldelixViewportClass, so late-bound code that touches only those members works on either
    /// class.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("50F93649-618C-45CB-B832-B3EBB517ECB2"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Reflection.DefaultMember("Handle")]
    public class ZaldelixViewClass : IIcadView, ZaldelixView
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x60020005), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int _handitem();
        /// <summary>
        /// AppName selects what to read. TypeArray and DataArray are in/out VARIANTs, so C# must
        /// assign both before the call and reads the two results from them afterwards. Their
        /// contents arrive boxed in object and need casting.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020006), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetXData([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string AppName, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object TypeArray, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Write side of GetXData: both VARIANTs go in only, and nothing is written back to the
        /// caller's variables.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020007), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetXData([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object TypeArray, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object DataArray);
        /// <summary>
        /// Takes no arguments and returns nothing. The managed wrapper still exists afterwards, so
        /// how any later call through it behaves is decided by the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020008), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
        /// <summary>
        /// Returns a ZaldelixDictionary as an interface pointer wrapped for managed use.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000a), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
    }

    /// <summary>
    /// Wrapper for a viewport object. It repeats ZaldelixViewClass's five shared members with the
    /// same dispatch ids, then adds spacing, view, split and zoom calls under ids of their own.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.Guid("8552FDA7-625E-4AF6-8C59-23BBEFA3BA7C"), System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Reflection.DefaultMember("Handle")]
    public class ZaldelixViewportClass : IIcadViewport, ZaldelixViewport
    {
        // Methods
        [System.Runtime.InteropServices.DispId(0x60020005), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int _handitem();
        /// <summary>
        /// Same in/out VARIANT contract as ZaldelixViewClass.GetXData: assign both ref variables
        /// before calling, then read the boxed results.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020006), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetXData([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string AppName, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object TypeArray, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Same contract as ZaldelixViewClass.SetXData; both VARIANTs are passed in only.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020007), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetXData([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object TypeArray, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object DataArray);
        /// <summary>
        /// Same shape as ZaldelixViewClass.Delete; the managed wrapper outlives the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60020008), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
        /// <summary>
        /// Returns the ZaldelixDictionary interface, as on ZaldelixViewClass, under the same
        /// dispatch id.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6002000a), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// Both spacings come back through ref doubles marked In and Out, so the caller's starting
        /// values are sent and then overwritten. For example, two variables set to 0 before the
        /// call hold the COM side's X and Y spacing after it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0x6004001c)]
        public virtual extern void GetGridSpacing([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double Xspacing, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double Yspacing);
        /// <summary>
        /// Same ref-pair pattern as GetGridSpacing: X first, then Y, both overwritten by the COM
        /// side.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6004001d), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetSnapSpacing([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double Xspacing, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double Yspacing);
        /// <summary>
        /// By-value pair in the same order as GetGridSpacing, X then Y; swapping the arguments
        /// swaps the axes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6004001e), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGridSpacing([System.Runtime.InteropServices.In] double Xspacing, [System.Runtime.InteropServices.In] double Yspacing);
        /// <summary>
        /// By-value counterpart of GetSnapSpacing, X then Y.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6004001f), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetSnapSpacing([System.Runtime.InteropServices.In] double Xspacing, [System.Runtime.InteropServices.In] double Yspacing);
        /// <summary>
        /// Takes a ZaldelixView interface, so a ZaldelixViewClass instance can be passed directly,
        /// since that class implements ZaldelixView.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60040020), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetView([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixView View);
        /// <summary>
        /// Despite the parameter name, the argument is a ZcViewportSplitType member passed as its
        /// integer, not a plain count.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60040021), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Split([System.Runtime.InteropServices.In] ZcViewportSplitType NumberOfWindows);
        /// <summary>
        /// No-argument zoom. ZoomExtents, ZoomPickWindow and ZoomPrevious share this shape and
        /// differ only by dispatch id in their declarations.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60040022), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ZoomAll();
        /// <summary>
        /// Center goes as an interface pointer and ZoomFactor as a double by value. No range check
        /// happens here, so zero or negative factors reach the COM side unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60040023), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ZoomCenter([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Center, [System.Runtime.InteropServices.In] double ZoomFactor);
        /// <summary>
        /// Same void, argument-free shape as ZoomAll under its own dispatch id.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60040024), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ZoomExtents();
        /// <summary>
        /// Takes no corners, unlike ZoomWindow, so any window it uses comes from the COM side
        /// rather than from arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60040025), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ZoomPickWindow();
        /// <summary>
        /// Scale goes by value as a double, and ScaleType as the integer of a ZcZoomScale member;
        /// both are required.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0x60040026)]
        public virtual extern void ZoomScaled([System.Runtime.InteropServices.In] double Scale, [System.Runtime.InteropServices.In] ZcZoomScale ScaleType);
        /// <summary>
        /// Two corner points as interface pointers, lower-left first, then upper-right. The
        /// declaration does not check their order.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60040027), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ZoomWindow([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Lowerleft, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint UpperRight);
        /// <summary>
        /// No arguments. As with the other zoom calls, its outcome is visible to managed code only
        /// as success or an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60040028), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ZoomPrevious();
    }

}
