/*
 * Declares managed wrappers that let .NET code drive objects in a COM automation server:
 * collections of viewports, views and windows, a single window, an XRecord, an Xline, and the
 * dispatch interfaces and delegates for document and workspace events. None of the methods has a
 * managed body; the runtime forwards each call to the underlying COM object and converts arguments
 * using the MarshalAs attributes. Collection classes return items that are themselves wrapper
 * types, so data flows from a collection's Add or Item into the per-object methods. The event
 * interfaces are only callbacks; each delegate type copies the signature of one event method.
 */
namespace ZaldeLix
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The runtime creates and wraps a COM object for this class using the Guid.
    /// ClassInterfaceType.None means no class interface is generated, so members are reached
    /// through the implemented interfaces. DefaultMember("Item") lets late-bound callers index the
    /// collection without naming Item.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("93E67FC8-123A-4A05-A6E2-FFEAA6EAA786"), ClassInterface(ClassInterfaceType.None), DefaultMember("Item")]
    public class ZaldelixViewportsClass : IIcadViewports, ZaldelixViewports, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard new-enumerator id. The custom marshaler turns the COM
        /// IEnumVARIANT into an IEnumerator, so foreach works over the collection. TypeLibFunc(1)
        /// marks the method restricted, which hides it from type-library browsers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc(1)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// The name crosses as a BSTR and the new viewport comes back as an interface pointer
        /// wrapped in a ZaldelixViewport. The managed side adds no check for null or duplicate
        /// names, so the COM object decides what happens then.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixViewport Add([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// DispId 0 makes Item the value member, matching the DefaultMember above. Index is
        /// marshaled as a VARIANT, so any value the COM side accepts can be passed; which kinds it
        /// accepts is decided there.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixViewport Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// Same layout as the viewport collection, but Add and Item hand out ZaldelixView wrappers
    /// instead.
    /// </summary>
    [ComImport, Guid("594B8FF3-5D3C-4BA3-967F-87C29899FD17"), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("Item"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixViewsClass : IIcadViews, ZaldelixViews, System.Collections.IEnumerable
    {
        /// <summary>
        /// Enumerates the views through the same IEnumVARIANT-to-IEnumerator marshaler, so foreach
        /// and late-bound For Each both work.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc(1)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixView Add([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// DispId 0 makes this the default value member; the Index VARIANT is passed through
        /// unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixView Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// A single window wrapper with no default member, so every call must name its method.
    /// </summary>
    [ComImport, Guid("F8D6D7FF-DAE3-4856-93EC-CA4100F03A3E"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixWindowClass : IIcadWindow, ZaldelixWindow
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020009)]
        public virtual extern void Activate();
        [DispId(0x6002000A), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Close();
        /// <summary>
        /// All four arguments are by reference and marked In and Out. The caller's current values
        /// are sent and then overwritten with the rectangle, so the variables must be initialised
        /// before the call even though their input is not otherwise used here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000B)]
        public virtual extern void GetWindowRect([In, Out] ref int Left, [In, Out] ref int Top, [In, Out] ref int Width, [In, Out] ref int Height);
        /// <summary>
        /// Takes the same four values as GetWindowRect returns, by value, so a rectangle read from
        /// one window can be passed straight back to move or resize another.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000C)]
        public virtual extern void SetWindowRect([In] int Left, [In] int Top, [In] int Width, [In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000D)]
        public virtual extern void Scroll([In] ZcScrollFlagsX FlagsX, [In] ZcScrollFlagsY FlagsY);
    }

    /// <summary>
    /// Unlike the view and viewport collections, this class has no TypeLibType attribute, so
    /// FCanCreate is not declared for it.
    /// </summary>
    [ComImport, DefaultMember("Item"), Guid("804DC1F3-BAC1-4340-AE68-568099CFBF0A"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixWindowsClass : IIcadWindows, ZaldelixWindows, System.Collections.IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc(1)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// Takes no name, unlike the other collections' Add; the new window comes back wrapped as a
        /// ZaldelixWindow.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixWindow Add();
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Arrange([In] ZcArrangeStyle Style);
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CloseAll();
        /// <summary>
        /// Default value member (DispId 0); Index travels as a VARIANT, as in the other
        /// collections.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixWindow Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// Default member is Handle, so late-bound callers reading the object's value get Handle.
    /// </summary>
    [ComImport, DefaultMember("Handle"), ClassInterface(ClassInterfaceType.None), Guid("F43E72C5-8DE7-43AB-BC7A-4513B4FEF255")]
    public class ZaldelixXRecordClass : IIcadXRecord, ZaldelixXRecord
    {
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _handitem();
        /// <summary>
        /// TypeArray and DataArray are VARIANTs passed both ways: whatever the caller holds is
        /// sent, and the COM side replaces them with its results for the AppName given.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Both arrays go one way only, as VARIANTs. The managed side does not check that they are
        /// arrays or that their lengths agree.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
        public virtual extern void Delete();
        [DispId(0x6002000A), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// Unlike GetXData, both arguments are pure out parameters, so nothing the caller holds is
        /// sent and both are assigned after a successful call.
        /// </summary>
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetXRecordData([Out, MarshalAs(UnmanagedType.Struct)] out object XRecordDataType, [MarshalAs(UnmanagedType.Struct), Out] out object XRecordDataValue);
        /// <summary>
        /// The pair is sent in by value as VARIANTs, in the same type-then-value order as
        /// GetXRecordData returns it, so its output can be passed straight back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030003)]
        public virtual extern void SetXRecordData([In, MarshalAs(UnmanagedType.Struct)] object XRecordDataType, [MarshalAs(UnmanagedType.Struct), In] object XRecordDataValue);
    }

    /// <summary>
    /// Carries the same handle, XData and extension-dictionary members as the XRecord wrapper with
    /// matching DispIds, plus the entity editing methods in the 0x6003 and 0x6004 ranges.
    /// </summary>
    [ComImport, Guid("FBAF407E-A12A-425C-BA5A-D5A6D1885A93"), ClassInterface(ClassInterfaceType.None), DefaultMember("Handle")]
    public class ZaldelixXlineClass : IIcadXline, ZaldelixXline
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern int _handitem();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), Out, In] ref object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
        [DispId(0x6002000A), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects defaults to true when a C# caller omits it. The result comes back wrapped
        /// as a selection set.
        /// </summary>
        [DispId(0x6003000F), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint PointOnAxis, [In] bool RotateObjects=true);
        /// <summary>
        /// GapBetweenLevels is marked Optional without a default value. A C# caller that leaves it
        /// out passes default(double), which is 0.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [Optional, In] double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030011)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Erase();
        /// <summary>
        /// Both points are In and Out references to interfaces. The caller's point objects are sent
        /// and the references may be replaced with new ones on return.
        /// </summary>
        [DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetBoundingBox([Out, In, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [Out, In, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030014)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// The other object is passed as a raw IDispatch pointer, so any COM object exposing
        /// IDispatch can be given. Option selects the intersection mode from ZcIntersectOptions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030015)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true, so a plain call from C# asks for a mirrored copy unless false
        /// is passed. The resulting entity comes back wrapped as ZaldelixEntity.
        /// </summary>
        [DispId(0x60030016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy=true);
        /// <summary>
        /// Works like Mirror but takes a third point, and MakeCopy likewise defaults to true.
        /// </summary>
        [DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy=true);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030018)]
        public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2);
        [DispId(0x60030019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001A), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001B), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(0x6003001C), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001D)]
        public virtual extern void Update();
        /// <summary>
        /// Takes the distance by value and returns the resulting objects as a selection set. This
        /// is the only method here with a DispId in the 0x6004 range.
        /// </summary>
        [DispId(0x60040006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet Offset([In] double Offset);
    }

    /// <summary>
    /// A pure dispatch (IDispatch-only) interface for document events. It is called by DispId, so
    /// the ids 1 to 4 must stay as they are for a handler to receive the right event.
    /// </summary>
    [ComImport, Guid("6C3B24F7-1B6E-41BE-80D6-8F835DE34912"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _EIcadDocument
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void Open();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        void Save();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        void Close();
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EndPlot();
    }

    /// <summary>
    /// ComVisible(false) keeps this delegate out of COM. Its empty parameter list matches the Close
    /// method of _EIcadDocument.
    /// </summary>
    [ComVisible(false)]
    public delegate void _EIcadDocument_CloseEventHandler();

    /// <summary>
    /// Matches the EndPlot method (DispId 4) of _EIcadDocument.
    /// </summary>
    [ComVisible(false)]
    public delegate void _EIcadDocument_EndPlotEventHandler();

    /// <summary>
    /// Matches the Open method (DispId 1) of _EIcadDocument.
    /// </summary>
    [ComVisible(false)]
    public delegate void _EIcadDocument_OpenEventHandler();

    /// <summary>
    /// Matches the Save method (DispId 2) of _EIcadDocument.
    /// </summary>
    [ComVisible(false)]
    public delegate void _EIcadDocument_SaveEventHandler();

    /// <summary>
    /// Dispatch-only interface for workspace events. DispIds 1 to 9 identify each event, and the
    /// document arguments arrive as interface pointers wrapped in ZaldelixDocument.
    /// </summary>
    [ComImport, Guid("34101D49-AA92-4896-A25D-9861E7B8D91E"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _IcadWorkspaceEvents
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Startup();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        void New([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument NewDocument);
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Open([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Save([MarshalAs(UnmanagedType.Interface), In] ZaldelixDocument Document);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Close([MarshalAs(UnmanagedType.Interface), In] ZaldelixDocument Document);
        /// <summary>
        /// The only event here that returns a value. The bool the implementer returns goes back to
        /// the caller over IDispatch; how it is used is decided by the COM side.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool BeforeExit();
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Exit();
        /// <summary>
        /// The function name arrives as a BSTR and is converted to a managed string before the
        /// handler runs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        void AddinRun([In, MarshalAs(UnmanagedType.BStr)] string AddinFunctionName);
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Reinitialize();
    }

    /// <summary>
    /// Same BSTR parameter as the AddinRun event method, so a handler gets the add-in function name
    /// as a string.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IcadWorkspaceEvents_AddinRunEventHandler([In, MarshalAs(UnmanagedType.BStr)] string AddinFunctionName);

    /// <summary>
    /// Returns bool to mirror BeforeExit. Only this delegate has a non-void return, so its handler
    /// must supply a value.
    /// </summary>
    [ComVisible(false)]
    public delegate bool _IcadWorkspaceEvents_BeforeExitEventHandler();

    /// <summary>
    /// Receives the document being closed, matching the Close event method's interface argument.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IcadWorkspaceEvents_CloseEventHandler([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);

    [ComVisible(false)]
    public delegate void _IcadWorkspaceEvents_ExitEventHandler();

    /// <summary>
    /// The parameter is named NewDocument to match the New event method, unlike the Document
    /// parameter on the open, save and close handlers.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IcadWorkspaceEvents_NewEventHandler([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument NewDocument);

    [ComVisible(false)]
    public delegate void _IcadWorkspaceEvents_OpenEventHandler([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);

    [ComVisible(false)]
    public delegate void _IcadWorkspaceEvents_ReinitializeEventHandler();

    [ComVisible(false)]
    public delegate void _IcadWorkspaceEvents_SaveEventHandler([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);

    /// <summary>
    /// Takes no arguments, matching Startup (DispId 1), the first id of the workspace event
    /// interface.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IcadWorkspaceEvents_StartupEventHandler();
}
