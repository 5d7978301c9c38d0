/*
 * Declares the COM interface through which managed code works on a polygon mesh entity held by an
 * unmanaged COM server, with each bodiless method forwarded by the runtime to the COM object. It
 * repeats the same bookkeeping and geometric-edit members as IIcadPolyfaceMesh, with the same
 * DispIds and the same marshalling. Two further members, AppendVertex and Explode, sit in a third
 * DispId group at the end. Because slot order follows declaration order, those two must stay after
 * Update, and the shared members must keep their order. Methods need no set call order.
 */
namespace ZaldeLix {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// A cast of a COM object to this type queries for the Guid below and fails if the object does
    /// not support that interface.
    /// </summary>
    [ComImport]
    [TypeLibType(((short)(4176)))]
    [Guid("2DCCFFD6-C294-4834-997C-CBC66C0AA702")]
    public interface IIcadPolygonMesh : IIcadEntity {
        /// <summary>
        /// The body-less InternalCall form routes the call through COM interop, and this member's
        /// position fixes its vtable slot, so members here must not be reordered.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        int _handitem();
        /// <summary>
        /// TypeArray and DataArray are VARIANTs passed both ways, so the caller reads the returned
        /// data from the same variables it passed in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        void GetXData(
            [In]
            [MarshalAs(UnmanagedType.BStr)]
            string AppName, 
            [In]
            [Out]
            [MarshalAs(UnmanagedType.Struct)]
            ref object TypeArray, 
            [In]
            [Out]
            [MarshalAs(UnmanagedType.Struct)]
            ref object DataArray);
        /// <summary>
        /// Both arrays are in-only VARIANTs, so the caller's arrays are read for the call and not
        /// written back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        void SetXData(
            [In]
            [MarshalAs(UnmanagedType.Struct)]
            object TypeArray, 
            [In]
            [MarshalAs(UnmanagedType.Struct)]
            object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743816)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// A C# caller that omits RotateObjects passes true, and the centre and axis points go as
        /// interface pointers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809359)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar(
            [In]
            int NumberOfObjects, 
            [In]
            double IncludedAngle, 
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint CenterPoint, 
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint PointOnAxis, 
            [In, Optional, DefaultParameterValue(true)]
            bool RotateObjects);
        /// <summary>
        /// A C# caller that omits GapBetweenLevels passes 0, the default for double, because the
        /// parameter is Optional with no stated default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular(
            [In]
            int NumberOfRows, 
            [In]
            int NumberOfColumns, 
            [In]
            int NumberOfLevels, 
            [In]
            double GapBetweenRows, 
            [In]
            double GapBetweenColumns, 
            [In, Optional]
            double GapBetweenLevels);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809361)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809362)]
        void Erase();
        /// <summary>
        /// The bounds come back by replacing the caller's MinPoint and MaxPoint variables, since
        /// both are in/out interface references and the method returns void.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809363)]
        void GetBoundingBox(
            [In]
            [Out]
            [MarshalAs(UnmanagedType.Interface)]
            ref ZaldelixPoint MinPoint, 
            [In]
            [Out]
            [MarshalAs(UnmanagedType.Interface)]
            ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809364)]
        void Highlight(
            [In]
            bool HighlightFlag);
        /// <summary>
        /// IntersectingObject is marshalled as IDispatch, so any late-bindable COM object fits, and
        /// the matches come back wrapped as ZaldelixPoints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809365)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith(
            [In]
            [MarshalAs(UnmanagedType.IDispatch)]
            object IntersectingObject, 
            [In]
            ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy is true when omitted from C#, and the entity returned comes back wrapped as
        /// ZaldelixEntity.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809366)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror(
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint Point1, 
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint Point2, 
            [In, Optional, DefaultParameterValue(true)]
            bool MakeCopy);
        /// <summary>
        /// Takes three points instead of Mirror's two, with the same true default for MakeCopy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809367)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D(
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint Point1, 
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint Point2, 
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint Point3, 
            [In, Optional, DefaultParameterValue(true)]
            bool MakeCopy);
        /// <summary>
        /// Returns nothing, so the result of the move shows only on the entity itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809368)]
        void Move(
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint Point1, 
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809369)]
        void Rotate(
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint BasePoint, 
            [In]
            double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809370)]
        void Rotate3D(
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint Point1, 
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint Point2, 
            [In]
            double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809371)]
        void ScaleEntity(
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoint BasePoint, 
            [In]
            double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809372)]
        void TransformBy(
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809373)]
        void Update();
        /// <summary>
        /// Starts the third DispId group, which IIcadPolyfaceMesh does not declare; Vertices goes
        /// as a single ZaldelixPoints interface pointer rather than an array of coordinates.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610874896)]
        void AppendVertex(
            [In]
            [MarshalAs(UnmanagedType.Interface)]
            ZaldelixPoints Vertices);
        /// <summary>
        /// Takes no arguments and returns its result wrapped as a ZaldelixSelectionSet; as the last
        /// declared member it holds the final vtable slot of this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610874897)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet Explode();
    }
}
