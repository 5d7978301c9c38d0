/*
 * Exposes a COM object to .NET through a runtime-callable wrapper, so managed code can call it
 * without any managed implementation. Every member is a bodiless declaration that the runtime
 * forwards to the COM object: early-bound calls go through the vtable in declaration order, and
 * late-bound calls go by DispId. The interface derives from IIcadDimension and redeclares all of
 * that interface's members in the same order with the same DispIds. It must, because a
 * COM-imported interface's vtable is built from its own declarations only. Strings travel as
 * BSTRs, object parameters as VARIANTs, and entity and point types as interface pointers.
 */
namespace ZaldeLix {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the interface identifier the runtime requests from the COM object when a wrapper
    /// is cast to this type; if the object does not support it, the cast throws
    /// InvalidCastException. DefaultMember names Handle as the member that reflection and
    /// late-bound callers use when none is named.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    [System.Runtime.InteropServices.GuidAttribute("2C5AB771-9271-4F1F-91BC-0E69F5633747")]
    [System.Reflection.DefaultMemberAttribute("Handle")]
    public interface IIcadDimRotated : IIcadDimension {
        
        /// <summary>
        /// Declaration order fixes the vtable slots, and this is the first one. Inserting, removing
        /// or reordering any member shifts every later call onto the wrong COM method, even though
        /// the signatures still compile.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743813)))]
        int _handitem();
        
        /// <summary>
        /// TypeArray and DataArray go out as VARIANTs by reference, so the COM side can replace
        /// them and the caller reads the results from the same variables after the call; passing
        /// null sends an empty VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743814)))]
        void GetXData(
                    [In] [MarshalAs(UnmanagedType.BStr)] string AppName, 
                    [In, Out] [MarshalAs(UnmanagedType.Struct)] ref object TypeArray, 
                    [In, Out] [MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        
        /// <summary>
        /// Unlike GetXData, both arrays are passed in only: they are marshaled as VARIANTs, and
        /// nothing the COM side does to them comes back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743815)))]
        void SetXData(
                    [In] [MarshalAs(UnmanagedType.Struct)] object TypeArray, 
                    [In] [MarshalAs(UnmanagedType.Struct)] object DataArray);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743816)))]
        void Delete();
        
        /// <summary>
        /// The DispIds jump from 1610743816 to 1610743818 here. Late-bound callers find members by
        /// these exact numbers, so they must match the COM object's type information and must not
        /// be renumbered into a consecutive run.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743818)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        
        /// <summary>
        /// RotateObjects is optional with a default of true, so a C# call that gives only the first
        /// four arguments sends true. The result comes back as an interface pointer held in a
        /// runtime-callable wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809359)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar(
                    [In] int NumberOfObjects, 
                    [In] double IncludedAngle, 
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, 
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, 
                    [In] [Optional] [DefaultParameterValue(true)] bool RotateObjects);
        
        /// <summary>
        /// GapBetweenLevels is optional but has no DefaultParameterValue, so C# fills an omitted
        /// double with 0.0. For example, ArrayRectangular(2, 3, 1, 10.0, 5.0) sends a level gap of
        /// 0.0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809360)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular(
                    [In] int NumberOfRows, 
                    [In] int NumberOfColumns, 
                    [In] int NumberOfLevels, 
                    [In] double GapBetweenRows, 
                    [In] double GapBetweenColumns, 
                    [In] [Optional] double GapBetweenLevels);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809361)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Copy();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809362)))]
        void Erase();
        
        /// <summary>
        /// Both points are interface pointers passed by reference in both directions, and the COM
        /// side may hand back different objects. Read MinPoint and MaxPoint from the variables
        /// after the call, not from references taken before it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809363)))]
        void GetBoundingBox(
                    [In, Out] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, 
                    [In, Out] [MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809364)))]
        void Highlight([In] bool HighlightFlag);
        
        /// <summary>
        /// IntersectingObject is marshaled as an IDispatch pointer, so the argument must be an
        /// object the runtime can expose through IDispatch; the ZcIntersectOptions value crosses as
        /// its underlying integer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809365)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith(
                    [In] [MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, 
                    [In] ZcIntersectOptions Option);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809366)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror(
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, 
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, 
                    [In] [Optional] [DefaultParameterValue(true)] bool MakeCopy);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809367)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D(
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, 
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, 
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, 
                    [In] [Optional] [DefaultParameterValue(true)] bool MakeCopy);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809368)))]
        void Move(
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, 
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809369)))]
        void Rotate(
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, 
                    [In] double RotationAngle);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809370)))]
        void Rotate3D(
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, 
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, 
                    [In] double RotationAngle);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809371)))]
        void ScaleEntity(
                    [In] [MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, 
                    [In] double ScaleFactor);
        
        /// <summary>
        /// The matrix crosses as an interface pointer, not as an array of doubles, so callers need
        /// a ZaldelixMatrix object to pass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809372)))]
        void TransformBy([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        
        /// <summary>
        /// Update is the last declared slot; a member added after it must also sit at that vtable
        /// position on the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809373)))]
        void Update();
    }
}
