/*
 * Exposes an MText entity held by a COM server to managed code, with the same entity members as
 * the MLine wrapper plus Explode. Each method is an extern runtime call that the CLR forwards to
 * the server object, so behaviour, checks and errors live on the server side, and a failing
 * HRESULT reaches managed callers as an exception. Strings cross as BSTRs, loose values as
 * VARIANTs and geometry as interface pointers. No managed state is kept between calls.
 */
namespace ZaldeLix
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Because ClassInterface is None, the members are reached through IIcadMText and ZaldelixMText
    /// rather than through a generated class interface; Handle is declared as the default member.
    /// </summary>
    [ComImport, DefaultMember("Handle"), Guid("0EDC370F-038B-4B1C-A858-B984DAB0A5DB"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixMTextClass : IIcadMText, ZaldelixMText
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern int _handitem();
        /// <summary>
        /// AppName goes as a BSTR, and both arrays are by-reference VARIANTs that the server can
        /// overwrite, so pass variables and read them after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);
        /// <summary>
        /// The type and data arrays are paired VARIANTs matching the shape GetXData fills in, and
        /// they are only sent, never returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
        [DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// NumberOfObjects, IncludedAngle and the two points are forwarded unchanged; RotateObjects
        /// becomes true when omitted.
        /// </summary>
        [DispId(0x6003000f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint PointOnAxis, [Optional, DefaultParameterValue(true), In] bool RotateObjects);
        /// <summary>
        /// Omitting GapBetweenLevels from C# sends 0.0, since the parameter is optional without a
        /// default value; rows, columns and levels go as plain ints.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030010)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Erase();
        /// <summary>
        /// Both corner points are in-out interface pointers, so the objects the caller passed in
        /// may have been swapped for server objects by the time the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030013)]
        public virtual extern void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(0x60030014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// Option is a ZcIntersectOptions value passed through as is; IntersectingObject must be
        /// exposable as IDispatch for the call to marshal.
        /// </summary>
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy is filled in as true when left out, and the same default applies to Mirror3D.
        /// </summary>
        [DispId(0x60030016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point3, [Optional, DefaultParameterValue(true), In] bool MakeCopy);
        [DispId(0x60030018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030019)]
        public virtual extern void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001b)]
        public virtual extern void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        /// <summary>
        /// The matrix is passed as a ZaldelixMatrix interface, so a ZaldelixMatrixClass instance
        /// whose cells were set through SetValue can be handed in directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001c)]
        public virtual extern void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldelixMatrix Matrix);
        [DispId(0x6003001d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Update();
        /// <summary>
        /// Takes no arguments; the server's result comes back as a selection set interface,
        /// marshaled like the ones from ArrayPolar and ArrayRectangular.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040012)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet Explode();
    }
}
