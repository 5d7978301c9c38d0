/*
 * Exposes a COM document object to managed code as a class whose every member is an extern
 * InternalCall stub, so each call goes straight to the COM object through the runtime's interop
 * layer with no managed body. Strings cross as BSTRs, object values as VARIANTs and object
 * references as COM interfaces or IDispatch, as each member's MarshalAs says. Callers reach the
 * members through the interfaces the class implements, and document events arrive through a
 * separate event interface.
 */
namespace ZaldeLix
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;

    /// <summary>
    /// ComImport makes instances runtime-callable wrappers. ClassInterfaceType.None generates no
    /// class interface, so COM sees only the listed interfaces. ComSourceInterfaces names
    /// _EIcadDocument as the event source, and FCanCreate marks the type as creatable.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("6EEE4C76-6952-445D-862D-D22C7429770E"), ComSourceInterfaces("ZaldeLix._EIcadDocument\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ZaldelixDocumentClass : IIcadDocument, ZaldelixDocument, _EIcadDocument_Event
    {
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020037)]
        public extern virtual string WindowTitle();
        /// <summary>
        /// Returns a VARIANT unboxed to object, so the caller must check or cast its runtime type;
        /// SetVariable takes the value back as a VARIANT in the same way.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002004c)]
        public extern virtual object GetVariable([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002004d)]
        public extern virtual void SetVariable([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object Value);
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002004e)]
        public extern virtual object GetLispVariable([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002004f)]
        public extern virtual void SetLispVariable([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object Value);
        /// <summary>
        /// The expression goes over as one BSTR and the result returns as a VARIANT, so whatever
        /// type the COM side produces arrives boxed in object.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020050)]
        public extern virtual object EvaluateLispExpression([In, MarshalAs(UnmanagedType.BStr)] string LispExpression);
        /// <summary>
        /// The result is marshalled as IDispatch, so it arrives as an untyped object that callers
        /// cast to an expected interface or use late-bound.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020051)]
        public extern virtual object HandleToObject([In, MarshalAs(UnmanagedType.BStr)] string Handle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020052)]
        public extern virtual void PurgeAll();
        /// <summary>
        /// Leaving Viewports out passes zcActiveViewport.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020053)]
        public extern virtual void Regen([In] ZcWhichViewport Viewports = ZcWhichViewport.zcActiveViewport);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020054)]
        public extern virtual void LoadShapeFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020038)]
        public extern virtual void StartUndoMark();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020039)]
        public extern virtual void EndUndoMark();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020040)]
        public extern virtual void Activate();
        /// <summary>
        /// SaveChanges defaults to true through DefaultParameterValue, and File is optional with no
        /// declared default, so a bare Close() passes true and no file name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020041)]
        public extern virtual void Close([In, Optional, DefaultParameterValue(true)] bool SaveChanges, [In, Optional, MarshalAs(UnmanagedType.BStr)] string File);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020042)]
        public extern virtual void Export([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, MarshalAs(UnmanagedType.BStr)] string Extension, [In, Optional, MarshalAs(UnmanagedType.Interface)] ZaldelixSelectionSet SelectionSet);
        /// <summary>
        /// InsertionPoint may be omitted, and ScaleFactor defaults to 1.0 when left out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020043)]
        public extern virtual void Import([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Optional, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In] double ScaleFactor = 1.0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020044)]
        public extern virtual void New();
        /// <summary>
        /// nCopies is a 16-bit short defaulting to 1, so counts above 32767 cannot be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020045)]
        public extern virtual void PrintDrawing([In] short nCopies = 1);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020046)]
        public extern virtual void PrintPreview();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020047)]
        public extern virtual void Save();
        /// <summary>
        /// Version defaults to zcNative when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020048)]
        public extern virtual void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string SaveFile, [In] ZcSaveAsType Version = ZcSaveAsType.zcNative);
        /// <summary>
        /// pDispatch is an optional IDispatch argument marked IDispatchConstant, so its default is
        /// supplied as an IDispatch constant; the copies come back as a selection set interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020049)]
        public extern virtual ZaldelixSelectionSet CopyObjects([In, MarshalAs(UnmanagedType.Interface)] ZaldelixSelectionSet pSelectionset, [In, Optional, MarshalAs(UnmanagedType.IDispatch), IDispatchConstant] object pDispatch);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002004a)]
        public extern virtual void SendCommand([In, MarshalAs(UnmanagedType.BStr)] string Command);
        /// <summary>
        /// Origin may be omitted, while FileName and SelectionSet must be supplied.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002004b)]
        public extern virtual void WBlock([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixSelectionSet SelectionSet, [In, MarshalAs(UnmanagedType.Interface), Optional] ZaldelixPoint Origin);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020036)]
        public extern virtual ZaldelixSelectionSet PickfirstSelectionSet();
        /// <summary>
        /// Read-only: only a getter is declared, and it carries the same DispId as the property, so
        /// late-bound and early-bound access resolve to one member.
        /// </summary>
        [DispId(0x60020010)]
        public extern virtual ZaldelixSelectionSets SelectionSets
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(0x60020010)]
            get;
        }
        /// <summary>
        /// Read-only flag with only a getter; every read fetches the value from the COM object,
        /// since no managed field holds it.
        /// </summary>
        [DispId(0x60020011)]
        public extern virtual bool Active
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(0x60020011)]
            get;
        }
    }
}
