/*
 * Exposes an MLine entity held by a COM server to managed code. Every method is an extern runtime
 * call that the CLR forwards to the server object, so results, argument checks and failures all
 * come from the server, and a failing HRESULT reaches the caller as an exception. Points,
 * matrices, selection sets and dictionaries travel as interface pointers and extended data as
 * VARIANT arrays. The type keeps no managed state of its own.
 */
namespace ZaldeLix
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterface None means no class interface is generated, so callers reach these members
    /// through the implemented interfaces; DefaultMember names Handle as the default member for
    /// late-bound access.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), DefaultMember("Handle"), Guid("036D749D-398B-4262-BDC5-4147EA1BE4E4")]
    public class ZaldelixMLineClass : IIcadMLine, ZaldelixMLine
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern int _handitem();
        /// <summary>
        /// TypeArray and DataArray are VARIANTs passed by reference in both directions, so the
        /// server can replace them with the arrays it finds for AppName; read them only after the
        /// call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020006)]
        public virtual extern void GetXData([MarshalAs(UnmanagedType.BStr), In] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);
        /// <summary>
        /// Takes the two arrays as VARIANTs in the same paired shape that GetXData hands back; they
        /// are sent one way only, so no changes come back through them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects is filled in as true when a caller omits it, and the result comes back as
        /// a selection set interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000f)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint PointOnAxis, [In, Optional, DefaultParameterValue(true)] bool RotateObjects);
        /// <summary>
        /// GapBetweenLevels is optional with no stated default, so a C# caller that omits it passes
        /// 0.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030012)]
        public virtual extern void Erase();
        /// <summary>
        /// MinPoint and MaxPoint are interface pointers passed by reference both ways, so the
        /// server may replace the objects the caller supplied; read the corners from the variables
        /// after the call.
        /// </summary>
        [DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetBoundingBox([MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MinPoint, [MarshalAs(UnmanagedType.Interface), In, Out] ref ZaldelixPoint MaxPoint);
        [DispId(0x60030014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectingObject is marshaled as IDispatch, so it must be a COM-visible object; the
        /// points found come back as a ZaldelixPoints collection.
        /// </summary>
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy is filled in as true when the caller leaves it out, as with Mirror3D below.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030016)]
        public virtual extern ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [Optional, DefaultParameterValue(true), In] bool MakeCopy);
        [DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point3, [Optional, DefaultParameterValue(true), In] bool MakeCopy);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030018)]
        public virtual extern void Move([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2);
        [DispId(0x60030019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001a)]
        public virtual extern void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        /// <summary>
        /// Applies the whole matrix to the entity in one step; see ZaldelixMatrixClass for setting
        /// its cells.
        /// </summary>
        [DispId(0x6003001c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldelixMatrix Matrix);
        /// <summary>
        /// Has no arguments and no result, so a failure shows up only as an exception from the
        /// forwarded call.
        /// </summary>
        [DispId(0x6003001d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Update();
    }
}
