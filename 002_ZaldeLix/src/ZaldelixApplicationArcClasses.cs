/*
 * Declares managed wrappers for two COM classes, an application object and an arc entity, so that
 * .NET code can drive the host through COM. Neither class has a managed body. Every member is
 * extern with InternalCall and the Runtime code type, so the CLR forwards each call to the COM
 * object behind the wrapper. Arguments are marshalled as their MarshalAs attributes say: strings
 * as BSTR, object as VARIANT, and point, matrix and entity types as interface pointers. Results
 * such as the active document, selection sets and copied entities come back as further COM
 * wrappers rather than managed data.
 */
namespace ZaldeLix
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [ComSourceInterfaces("ZaldeLix.IZaldelixApplicationEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FAppObject | TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FPreDeclId)]
    [Guid("2ED0A211-E1AD-4152-AA9C-B376FAE8FF95")]
    public partial class ZaldelixApplicationClass : IIcadApplication, ZaldelixApplication, IZaldelixApplicationEvents_Event
    {
        
        /// <summary>
        /// The application class raises the events declared by IZaldelixApplicationEvents through
        /// IZaldelixApplicationEvents_Event. Its ComSourceInterfaces string is a null-separated
        /// list ended by a double null, so another source interface must be named before that
        /// terminator. ClassInterfaceType.None means no class interface is generated, and callers
        /// reach members only through the interfaces listed on the class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743840)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixState GetAcadState();
        
        /// <summary>
        /// A failing HRESULT from the server, for example one caused by an unknown or empty name,
        /// is thrown by the runtime as an exception instead of being returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743841)]
        public virtual extern void LoadZVB([In()] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743842)]
        public virtual extern void UnloadZVB([In()] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743843)]
        public virtual extern void RunMacro([In()] [MarshalAs(UnmanagedType.BStr)] string MacroPath);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743844)]
        public virtual extern void ZoomAll();
        
        /// <summary>
        /// The centre point goes to the server as an interface pointer, so the server reads its
        /// coordinates through COM when the call is made. ZoomFactor travels as a plain double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743845)]
        public virtual extern void ZoomCenter([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Center, [In()] double ZoomFactor);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743846)]
        public virtual extern void ZoomExtents();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743847)]
        public virtual extern void ZoomPrevious();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743848)]
        public virtual extern void ZoomPickWindow();
        
        /// <summary>
        /// ScaleType is a ZcZoomScale enum, marshalled as its underlying integer. An integer cast
        /// to the enum reaches the server without any range check on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743849)]
        public virtual extern void ZoomScaled([In()] double Scale, [In()] ZcZoomScale ScaleType);
        
        /// <summary>
        /// Both corners are interface pointers. No managed code checks that Lowerleft really lies
        /// below and left of UpperRight.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743850)]
        public virtual extern void ZoomWindow([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Lowerleft, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint UpperRight);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743851)]
        public virtual extern void Update();
        
        /// <summary>
        /// FunctionPointer is declared as object with UnmanagedType.Struct, so whatever the caller
        /// passes is wrapped in a VARIANT. UndefineFunction below takes only the same FunctionName.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743852)]
        public virtual extern void DefineFunction([In()] [MarshalAs(UnmanagedType.BStr)] string FunctionName, [In()] [MarshalAs(UnmanagedType.Struct)] object FunctionPointer);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743853)]
        public virtual extern void UndefineFunction([In()] [MarshalAs(UnmanagedType.BStr)] string FunctionName);
        
        /// <summary>
        /// HelpTopic and HelpCommand carry OptionalAttribute with no default value. C# callers may
        /// leave them out, and the compiler then supplies the type's default, for example 0 for
        /// HelpCommand.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743854)]
        public virtual extern void Help([In()] [MarshalAs(UnmanagedType.BStr)] string HelpFile, [In()] [Optional()] [MarshalAs(UnmanagedType.BStr)] string HelpTopic, [In()] [Optional()] int HelpCommand);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743855)]
        public virtual extern void Quit();
        
        /// <summary>
        /// The result is a VARIANT turned into object, so its runtime type is whatever the server
        /// stored in it. Callers should test the type before casting.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743856)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object ListSDS();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743857)]
        public virtual extern void LoadSDS([In()] [MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743858)]
        public virtual extern void UnloadSDS([In()] [MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743859)]
        public virtual extern void LoadLISP([In()] [MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743860)]
        public virtual extern void RunCommand([In()] [MarshalAs(UnmanagedType.BStr)] string Command);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743861)]
        public virtual extern void RunScript([In()] [MarshalAs(UnmanagedType.BStr)] string ScriptName);
        
        /// <summary>
        /// The result is marshalled as IDispatch. The returned object can therefore be used through
        /// late binding, such as dynamic or reflection, without a managed interface for that
        /// ProgID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743862)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetInterfaceObject([In()] [MarshalAs(UnmanagedType.BStr)] string ProgID);
        
        /// <summary>
        /// The bool return has no MarshalAs attribute, so it uses the COM default of VARIANT_BOOL:
        /// -1 maps to true and 0 maps to false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743863)]
        public virtual extern bool IsFunctionLoaded([In()] [MarshalAs(UnmanagedType.BStr)] string FunctionName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743864)]
        public virtual extern void SetAppForMPrint([In()] bool bForMPrint);
        
        /// <summary>
        /// MPrint passes the path as a BSTR and returns a VARIANT_BOOL from the server, mapped to a
        /// .NET bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743865)]
        public virtual extern bool MPrint([In()] [MarshalAs(UnmanagedType.BStr)] string sFilePath);
        
        /// <summary>
        /// Only a getter is declared, so ActiveDocument is read-only and assigning to it does not
        /// compile. The same DispId is set on both the property and its accessor.
        /// </summary>
        [DispId(1610743809)]
        public virtual extern ZaldelixDocument ActiveDocument
        {
            // The document comes back as an interface pointer. A null pointer from the server
            // becomes null here.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743809)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
    
    [ComImport()]
    [Guid("A119B7C3-157D-44F8-9A78-ECE5F844C530")]
    [DefaultMemberAttribute("Handle")]
    [ClassInterface(ClassInterfaceType.None)]
    public partial class ZaldelixArcClass : IIcadArc, ZaldelixArc
    {
        
        /// <summary>
        /// The arc class names Handle as its default member, so late-bound clients that use the
        /// object without naming a member read Handle. _handitem returns the server's int
        /// unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743813)]
        public virtual extern int _handitem();
        
        /// <summary>
        /// TypeArray and DataArray are in/out VARIANTs passed by ref. The caller's values are sent
        /// to the server and then replaced by what it writes back. A null object is sent as an
        /// empty VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743814)]
        public virtual extern void GetXData([In()] [MarshalAs(UnmanagedType.BStr)] string AppName, [In()] [Out()] [MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In()] [Out()] [MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        
        /// <summary>
        /// SetXData takes the same pair of arrays by value, so nothing is written back to the
        /// caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743815)]
        public virtual extern void SetXData([In()] [MarshalAs(UnmanagedType.Struct)] object TypeArray, [In()] [MarshalAs(UnmanagedType.Struct)] object DataArray);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743816)]
        public virtual extern void Delete();
        
        /// <summary>
        /// The extension dictionary is returned as an interface pointer, or null if the server
        /// returns none.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        
        /// <summary>
        /// RotateObjects defaults to true. For example, ArrayPolar(6, angle, centre, axisPoint)
        /// sends true as the fifth argument. The new objects come back together as one selection
        /// set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809359)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In()] int NumberOfObjects, [In()] double IncludedAngle, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In()] bool RotateObjects=true);
        
        /// <summary>
        /// GapBetweenLevels carries OptionalAttribute with no default value. A C# call such as
        /// ArrayRectangular(2, 3, 1, 5.0, 4.0) therefore sends 0.0 for it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In()] int NumberOfRows, [In()] int NumberOfColumns, [In()] int NumberOfLevels, [In()] double GapBetweenRows, [In()] double GapBetweenColumns, [In()] [Optional()] double GapBetweenLevels);
        
        /// <summary>
        /// Copy returns the new entity as a ZaldelixEntity interface, not as a ZaldelixArcClass.
        /// Arc-specific members need a cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809362)]
        public virtual extern void Erase();
        
        /// <summary>
        /// MinPoint and MaxPoint are in/out interface pointers passed by ref. After the call the
        /// caller's variables may refer to point objects set by the server.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809363)]
        public virtual extern void GetBoundingBox([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809364)]
        public virtual extern void Highlight([In()] bool HighlightFlag);
        
        /// <summary>
        /// IntersectingObject is marshalled as IDispatch, so any COM object with IDispatch can be
        /// passed. Option selects the intersection mode through ZcIntersectOptions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([In()] [MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In()] ZcIntersectOptions Option);
        
        /// <summary>
        /// MakeCopy defaults to true, so Mirror(p1, p2) sends true. The returned ZaldelixEntity is
        /// the mirrored result from the server.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In()] bool MakeCopy=true);
        
        /// <summary>
        /// Mirror3D takes three points instead of two. Like Mirror, it defaults MakeCopy to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In()] bool MakeCopy=true);
        
        /// <summary>
        /// Move takes two points, each passed as an interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809368)]
        public virtual extern void Move([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809369)]
        public virtual extern void Rotate([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In()] double RotationAngle);
        
        /// <summary>
        /// Rotate3D takes two points and an angle as a double. No managed code converts or checks
        /// the angle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809370)]
        public virtual extern void Rotate3D([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In()] double RotationAngle);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809371)]
        public virtual extern void ScaleEntity([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In()] double ScaleFactor);
        
        /// <summary>
        /// The matrix is passed as a ZaldelixMatrix interface pointer, so the server reads its
        /// values through COM.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809372)]
        public virtual extern void TransformBy([In()] [MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);

        /// <summary>
        /// This Update has its own DispId, separate from the application's Update. A call is
        /// identified by the interface and DispId, not by the method name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809373)]
        public virtual extern void Update();
        
        /// <summary>
        /// Offset takes a single double and returns a selection set, not a single entity. Callers
        /// should read the results from the set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610874897)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet Offset([In()] double Offset);
    }
}
