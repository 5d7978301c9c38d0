/*
 * Declares the COM interface through which managed code works on a polyface mesh entity held by an
 * unmanaged COM server. No method has a body: the runtime forwards each call to the COM object,
 * marshalling strings as BSTRs, untyped arrays as VARIANTs and the Zaldelix point, matrix,
 * dictionary and selection-set types as interface pointers. The members fall into two DispId
 * groups. The first handles per-entity bookkeeping: handle, extended data, deletion and extension
 * dictionary. The second covers geometric edits such as arrays, copy, mirror, move, rotate, scale
 * and transform. Methods need no set call order.
 */
namespace ZaldeLix {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport marks this as a description of an existing COM interface; casting a COM object to
    /// it queries for the Guid below, so a Guid the object does not support makes the cast fail.
    /// </summary>
    [ComImport]
    [TypeLibType(((short)(4176)))]
    [Guid("4FCE1D7F-A9EE-405D-991A-9795B77A093D")]
    public interface IIcadPolyfaceMesh : IIcadEntity {
        /// <summary>
        /// InternalCall with no body hands the call to the runtime's COM layer, and declaration
        /// order sets the vtable slot each member uses, so inserting, removing or reordering
        /// members misroutes calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        int _handitem();
        /// <summary>
        /// TypeArray and DataArray go in and come back as VARIANTs, so the callee may replace what
        /// the caller passed and the results are read from the same variables afterwards.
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
        /// Unlike GetXData, both arrays are in-only here: they are converted to VARIANTs for the
        /// call and nothing is written back into the caller's variables.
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
        /// <summary>
        /// The DispId sequence skips one value between Delete and this member, and each DispId must
        /// stay as the server publishes it for late-bound callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// The two points travel as interface pointers rather than coordinate values, and a C#
        /// caller that omits RotateObjects passes true.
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
        /// GapBetweenLevels is Optional without a stated default, so a C# caller that omits it
        /// passes the default double value, 0.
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
        /// Both points are in/out interface references, so the bounds come back by replacing the
        /// caller's MinPoint and MaxPoint variables rather than through a return value.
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
        /// IntersectingObject is marshalled as an IDispatch pointer, so any late-bindable COM
        /// object can be passed, and Option goes as a ZcIntersectOptions value.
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
        /// A caller that omits MakeCopy passes true, and the resulting entity comes back as an
        /// interface pointer wrapped as ZaldelixEntity.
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
        /// Takes three points where Mirror takes two, with the same true default for MakeCopy.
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
        /// Both points go as interface pointers, and the call returns nothing, so any result is
        /// seen only on the entity itself.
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
    }
}
