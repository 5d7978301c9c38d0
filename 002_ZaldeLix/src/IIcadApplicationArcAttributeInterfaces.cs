/*
 * Declares managed views of three COM interfaces of a drawing host, so .NET code can call an
 * application object, arc entities and attribute entities through runtime-generated interop stubs
 * instead of method bodies. Each method carries a DispId for late-bound IDispatch calls. Because
 * the interfaces are dual, early-bound calls go through vtable slots that follow declaration
 * order. The two entity interfaces derive from IIcadEntity and redeclare its members with new in
 * the same order, so their vtables start with the inherited slots before any own member. Strings
 * travel as BSTRs, object parameters as VARIANTs, and other host types as COM interface pointers.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using ZaldeLix;

namespace ZaldeLix
{
    /// <summary>
    /// The Guid is the interface id the runtime passes to QueryInterface when a COM object is cast
    /// to this type, so it must match the host's id. FHidden, FDual and FDispatchable repeat the
    /// type library flags.
    /// </summary>
    [ComImport, Guid("7D36BAE4-D595-4DFE-95A8-0917FA8C407B"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IIcadApplication
    {
        /// <summary>
        /// The state object comes back as a COM interface pointer, which the runtime wraps in a
        /// runtime callable wrapper typed as ZaldelixState.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020020), MethodImpl(MethodImplOptions.InternalCall)]
        ZaldelixState GetAcadState();
        /// <summary>
        /// None of these methods uses PreserveSig, so a failing HRESULT from the host is thrown as
        /// an exception instead of being returned.
        /// </summary>
        [DispId(0x60020021), MethodImpl(MethodImplOptions.InternalCall)]
        void LoadZVB([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(0x60020022), MethodImpl(MethodImplOptions.InternalCall)]
        void UnloadZVB([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(0x60020023), MethodImpl(MethodImplOptions.InternalCall)]
        void RunMacro([In, MarshalAs(UnmanagedType.BStr)] string MacroPath);
        [DispId(0x60020024), MethodImpl(MethodImplOptions.InternalCall)]
        void ZoomAll();
        [DispId(0x60020025), MethodImpl(MethodImplOptions.InternalCall)]
        void ZoomCenter([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In] double ZoomFactor);
        [DispId(0x60020026), MethodImpl(MethodImplOptions.InternalCall)]
        void ZoomExtents();
        [DispId(0x60020027), MethodImpl(MethodImplOptions.InternalCall)]
        void ZoomPrevious();
        [DispId(0x60020028), MethodImpl(MethodImplOptions.InternalCall)]
        void ZoomPickWindow();
        [DispId(0x60020029), MethodImpl(MethodImplOptions.InternalCall)]
        void ZoomScaled([In] double Scale, [In] ZcZoomScale ScaleType);
        [DispId(0x6002002a), MethodImpl(MethodImplOptions.InternalCall)]
        void ZoomWindow([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Lowerleft, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint UpperRight);
        [DispId(0x6002002b), MethodImpl(MethodImplOptions.InternalCall)]
        void Update();
        [DispId(0x6002002c), MethodImpl(MethodImplOptions.InternalCall)]
        void DefineFunction([In, MarshalAs(UnmanagedType.BStr)] string FunctionName, [In, MarshalAs(UnmanagedType.Struct)] object FunctionPointer);
        [DispId(0x6002002d), MethodImpl(MethodImplOptions.InternalCall)]
        void UndefineFunction([In, MarshalAs(UnmanagedType.BStr)] string FunctionName);
        [DispId(0x6002002e), MethodImpl(MethodImplOptions.InternalCall)]
        void Help([In, MarshalAs(UnmanagedType.BStr)] string HelpFile, [Optional, In, MarshalAs(UnmanagedType.BStr)] string HelpTopic, [Optional, In] int HelpCommand);
        [DispId(0x6002002f), MethodImpl(MethodImplOptions.InternalCall)]
        void Quit();
        /// <summary>
        /// The result arrives as a VARIANT unboxed to object, so callers have to check its runtime
        /// type before using it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(0x60020030), MethodImpl(MethodImplOptions.InternalCall)]
        object ListSDS();
        [DispId(0x60020031), MethodImpl(MethodImplOptions.InternalCall)]
        void LoadSDS([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [DispId(0x60020032), MethodImpl(MethodImplOptions.InternalCall)]
        void UnloadSDS([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [DispId(0x60020033), MethodImpl(MethodImplOptions.InternalCall)]
        void LoadLISP([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [DispId(0x60020034), MethodImpl(MethodImplOptions.InternalCall)]
        void RunCommand([In, MarshalAs(UnmanagedType.BStr)] string Command);
        [DispId(0x60020035), MethodImpl(MethodImplOptions.InternalCall)]
        void RunScript([In, MarshalAs(UnmanagedType.BStr)] string ScriptName);
        /// <summary>
        /// The object for ProgID arrives as an IDispatch pointer, so it is typed as object and is
        /// used late-bound or cast to a known interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x60020036), MethodImpl(MethodImplOptions.InternalCall)]
        object GetInterfaceObject([In, MarshalAs(UnmanagedType.BStr)] string ProgID);
        [DispId(0x60020037), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsFunctionLoaded([In, MarshalAs(UnmanagedType.BStr)] string FunctionName);
        [DispId(0x60020038), MethodImpl(MethodImplOptions.InternalCall)]
        void SetAppForMPrint([In] bool bForMPrint);
        /// <summary>
        /// The success flag comes back as VARIANT_BOOL, the same way as IsFunctionLoaded's result.
        /// </summary>
        [DispId(0x60020039), MethodImpl(MethodImplOptions.InternalCall)]
        bool MPrint([In, MarshalAs(UnmanagedType.BStr)] string sFilePath);
        /// <summary>
        /// The drawing the user works in. Its DispId and slot are not in these sources; it is
        /// declared last so the slots above keep their places.
        /// </summary>
        [DispId(0x60020001)]
        ZaldelixDocument ActiveDocument
        {
            // The accessor carries its own DispId and MethodImpl because the runtime binds calls
            // to the accessor method, not to the property. The document is returned as an
            // interface pointer.
            [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }

    /// <summary>
    /// DefaultMember names Handle as the member that late-bound callers reach when they use the
    /// object without naming a member. Handle is not declared in this interface itself.
    /// </summary>
    [ComImport, DefaultMember("Handle"), Guid("1D3DA10D-D0ED-4668-8A5A-B7CB943A145F"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IIcadArc : IIcadEntity
    {
        /// <summary>
        /// The new redeclarations from here through Update repeat the IIcadEntity members in slot
        /// order. .NET does not lay out base interface methods inside a derived ComImport
        /// interface, so without them an early-bound call to Offset would land in the wrong slot.
        /// </summary>
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall)]
        new int _handitem();
        /// <summary>
        /// TypeArray and DataArray are in/out VARIANTs: the caller passes variables by ref for the
        /// application named by AppName and reads whatever the host writes back into them.
        /// </summary>
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall)]
        new void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);
        /// <summary>
        /// SetXData takes the two arrays as input-only VARIANTs, the write counterpart of the pair
        /// that GetXData fills.
        /// </summary>
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall)]
        new void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall)]
        new void Delete();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// The default of true is compiled into the C# call site, so omitting RotateObjects sends
        /// true over COM.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6003000f), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is optional without a default, so a C# caller that omits it sends 0.0.
        /// For example, ArrayRectangular(2, 3, 1, 5.0, 4.0) passes 0.0 as the level gap.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030010), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [Optional, In] double GapBetweenLevels);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixEntity Copy();
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall)]
        new void Erase();
        /// <summary>
        /// Both corners are ref interface pointers, so the host may replace the point objects the
        /// caller passed, and the caller reads the results from the same variables.
        /// </summary>
        [DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall)]
        new void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(0x60030014), MethodImpl(MethodImplOptions.InternalCall)]
        new void Highlight([In] bool HighlightFlag);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true at the call site, so Mirror(p1, p2) sends true; a caller must
        /// pass false explicitly to send false.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030016), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(0x60030018), MethodImpl(MethodImplOptions.InternalCall)]
        new void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(0x60030019), MethodImpl(MethodImplOptions.InternalCall)]
        new void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a), MethodImpl(MethodImplOptions.InternalCall)]
        new void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b), MethodImpl(MethodImplOptions.InternalCall)]
        new void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(0x6003001c), MethodImpl(MethodImplOptions.InternalCall)]
        new void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [DispId(0x6003001d), MethodImpl(MethodImplOptions.InternalCall)]
        new void Update();
        /// <summary>
        /// Offset is the only member of IIcadArc that is not redeclared from the base, and its
        /// DispId lies in a higher range than the inherited ones. It follows them in the vtable, so
        /// inserting a member above it would shift its slot.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60040011), MethodImpl(MethodImplOptions.InternalCall)]
        ZaldelixSelectionSet Offset([In] double Offset);
    }

    /// <summary>
    /// The flags match IIcadArc, but the Guid is its own; casting a COM object to this type queries
    /// the host for that id.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable),
     Guid("9518E037-4C21-4D8A-B4EB-DEB6A7632EE1"),
     DefaultMember("Handle")]
    public interface IIcadAttribute : IIcadEntity
    {
        /// <summary>
        /// The IIcadEntity members are redeclared in the same order and with the same DispIds as in
        /// IIcadArc, so both interfaces share the same leading slot layout. Unlike IIcadArc, this
        /// interface adds no member of its own.
        /// </summary>
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall)]
        new int _handitem();
        /// <summary>
        /// This follows the same in/out VARIANT contract as the arc's GetXData; attribute order
        /// within the brackets does not change marshalling.
        /// </summary>
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall)]
        new void GetXData([MarshalAs(UnmanagedType.BStr), In] string AppName, [Out, MarshalAs(UnmanagedType.Struct), In] ref object TypeArray, [Out, MarshalAs(UnmanagedType.Struct), In] ref object DataArray);
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall)]
        new void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall)]
        new void Delete();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixDictionary GetExtensionDictionary();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6003000f), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030010), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [Optional, In] double GapBetweenLevels);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixEntity Copy();
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall)]
        new void Erase();
        [DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall)]
        new void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(0x60030014), MethodImpl(MethodImplOptions.InternalCall)]
        new void Highlight([In] bool HighlightFlag);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030016), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall)]
        new ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(0x60030018), MethodImpl(MethodImplOptions.InternalCall)]
        new void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(0x60030019), MethodImpl(MethodImplOptions.InternalCall)]
        new void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a), MethodImpl(MethodImplOptions.InternalCall)]
        new void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b), MethodImpl(MethodImplOptions.InternalCall)]
        new void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(0x6003001c), MethodImpl(MethodImplOptions.InternalCall)]
        new void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        /// <summary>
        /// Update occupies the last slot of this interface, so a member added after it takes the
        /// next slot, and that slot must exist in the host's attribute interface.
        /// </summary>
        [DispId(0x6003001d), MethodImpl(MethodImplOptions.InternalCall)]
        new void Update();
    }
}
