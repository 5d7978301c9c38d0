/*
 * Makes a COM interface callable from .NET: the runtime wraps the COM object and forwards each
 * bodiless member to it, by vtable position for direct calls and by DispId for late-bound ones.
 * The interface derives from IIcadEntity. IIcadDimRotated derives from it and repeats its member
 * list exactly, so the two must be edited together to keep slots and DispIds in step. Its first
 * five members also share DispIds and signatures with IIcadDimensionStyle.
 */
namespace ZaldeLix {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The runtime asks the COM object for this GUID when a wrapper is cast to IIcadDimension. The
    /// attributes are listed in a different order than in IIcadDimRotated, which has no effect.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("FE830D6D-E8D9-4F44-9243-07BA3783B5F4")]
    [System.Reflection.DefaultMemberAttribute("Handle")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    public interface IIcadDimension : IIcadEntity {
        
        /// <summary>
        /// _handitem returns a bare int. As the first member it takes the first slot of this
        /// interface, and its DispId is the same one IIcadDimRotated and IIcadDimensionStyle give
        /// their first member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743813)))]
        int _handitem();
        
        /// <summary>
        /// AppName is sent as a BSTR. The two object arguments are VARIANT references the COM side
        /// may overwrite, so pass variables whose old values can be discarded.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743814)))]
        void GetXData(
                    [In] [MarshalAs(UnmanagedType.BStr)] string AppName, 
                    [In, Out] [MarshalAs(UnmanagedType.Struct)] ref object TypeArray, 
                    [In, Out] [MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        
        /// <summary>
        /// Takes the same two VARIANTs as GetXData, but by value, so the call cannot change the
        /// caller's variables.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743815)))]
        void SetXData(
                    [In] [MarshalAs(UnmanagedType.Struct)] object TypeArray, 
                    [In] [MarshalAs(UnmanagedType.Struct)] object DataArray);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743816)))]
        void Delete();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743818)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        
        /// <summary>
        /// NumberOfObjects and IncludedAngle are passed straight through as int and double; leaving
        /// out RotateObjects sends true because of its DefaultParameterValue.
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
        /// An omitted GapBetweenLevels reaches the COM side as 0.0, because [Optional] on a double
        /// with no stated default makes the C# compiler pass default(double).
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
        /// MinPoint and MaxPoint are in/out interface references. Whatever the caller passes goes
        /// in, and the variables may point to different wrappers once the call returns.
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
        /// The result comes back as a ZaldelixPoints interface pointer; Option crosses as the
        /// integer behind the enum value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809365)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith(
                    [In] [MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, 
                    [In] ZcIntersectOptions Option);
        
        /// <summary>
        /// Mirror and Mirror3D both send true for MakeCopy when that argument is omitted, and both
        /// return a ZaldelixEntity interface.
        /// </summary>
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
        
        /// <summary>
        /// Move takes both point interfaces in only, so nothing is written back to the caller's
        /// variables.
        /// </summary>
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
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809372)))]
        void TransformBy([In] [MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        
        /// <summary>
        /// Update closes the slot list. A member appended after it shifts nothing above it, but it
        /// must exist at that vtable position on the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610809373)))]
        void Update();
    }
}
