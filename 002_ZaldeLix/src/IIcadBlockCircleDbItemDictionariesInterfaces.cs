/*
 * Declares early-bound COM interop views of a CAD automation object model: a block reference, the
 * block collection, a circle, a generic database item and the dictionary collection. The
 * interfaces have no bodies. The runtime forwards each call to the COM object through its vtable,
 * or through IDispatch by DispId when late bound. Entity interfaces repeat the database-item
 * members, then the shared entity members, then their own, because .NET leaves inherited members
 * out of a ComImport interface's vtable. Member order therefore has to match the server's layout
 * exactly. Both collections pair a DispId(-4) enumerator with a DispId(0) Item.
 */
using System;
using System.Runtime.InteropServices;
using System.Security.Permissions;
using System.Reflection;
using System.Collections;
using System.Collections.Generic;

namespace ZaldeLix
{
    /// <summary>
    /// The Guid is the interface id the runtime asks for with QueryInterface when a COM object is
    /// cast to this type. FDual means the members are reachable both by vtable slot and through
    /// IDispatch.
    /// </summary>
    [ComImport, Guid("29F47918-588B-424A-A121-B59FD30CCA6F"),  TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Handle")]
    public interface IIcadBlockReference : IIcadEntity
    {
        /// <summary>
        /// These five members repeat IIcadDbItem in the same order and with the same DispIds.
        /// Moving, adding or dropping one shifts every later vtable slot, so later calls would
        /// reach the wrong method.
        /// </summary>
        [DispId(1610743813)]
        int _handitem();
        /// <summary>
        /// The name goes out as a BSTR. Both arrays are by-ref VARIANTs, so the callee can replace
        /// the caller's variables with the arrays it returns.
        /// </summary>
        [DispId(1610743814)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Both arrays are in-only VARIANTs here, so nothing is written back. Unlike GetXData, this
        /// method takes no AppName argument.
        /// </summary>
        [DispId(1610743815)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(1610743816)]
        void Delete();
        [DispId(1610743818)]
        ZaldelixDictionary GetExtensionDictionary();

        /// <summary>
        /// The shared entity members start here and run through Update, in a fixed order. The
        /// RotateObjects default of true is compiled into each caller's call site, so omitting the
        /// argument sends true.
        /// </summary>
        [DispId(1610809359)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is marked Optional but has no default value, so a C# caller that omits
        /// it sends 0.0.
        /// </summary>
        [DispId(1610809360)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(1610809361)]
        ZaldelixEntity Copy();
        [DispId(1610809362)]
        void Erase();
        /// <summary>
        /// Both points are passed by reference in and out, so after the call the caller's variables
        /// may hold different point objects than before.
        /// </summary>
        [DispId(1610809363)]
        void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(1610809364)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// The argument is marshaled as IDispatch, so any automation object exposing that interface
        /// can be passed without a typed wrapper.
        /// </summary>
        [DispId(1610809365)]
        ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        [DispId(1610809366)]
        ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [DispId(1610809367)]
        ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(1610809368)]
        void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(1610809369)]
        void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(1610809370)]
        void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(1610809371)]
        void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(1610809372)]
        void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [DispId(1610809373)]
        void Update();

        /// <summary>
        /// Members specific to block references follow the shared entity block and must stay after
        /// it.
        /// </summary>
        [DispId(1610874895)]
        ZaldelixSelectionSet Explode();
        [DispId(1610874896)]
        ZaldelixAttributeReferences GetAttributes();
        /// <summary>
        /// The VARIANT result is unwrapped into a plain object, so the caller has to test its
        /// runtime type, for example for an array or null, before using it.
        /// </summary>
        [DispId(1610874897)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetConstantAttributes();
    }

    /// <summary>
    /// This interface describes a collection of blocks. DefaultMember names Item, whose DispId of 0
    /// makes it the default value for late-bound callers.
    /// </summary>
    [ComImport, Guid("FBC58968-5A40-423D-8EED-F3B8E68B3EF8"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Item")]
    public interface IIcadBlocks : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard new-enum id. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator so foreach works. The new modifier replaces
        /// IEnumerable.GetEnumerator with this marshaled version, and FRestricted hides it from
        /// scripting browsers.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// The name goes out as a BSTR and the point as an interface pointer. The result comes back
        /// already typed as ZaldelixBlock.
        /// </summary>
        [DispId(1610743813)]
        ZaldelixBlock Add([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint InsertionPoint, [In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Index travels as a VARIANT, so a caller may pass whatever index type the server accepts,
        /// such as an int or a string.
        /// </summary>
        [DispId(0)]
        ZaldelixBlock Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// This interface follows the same layout as IIcadBlockReference: the database-item members,
    /// then the entity members, then one circle-specific member.
    /// </summary>
    [ComImport, DefaultMember("Handle"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("6E71D9F3-5CEB-4866-9B19-9D7ECA8321E1")]
    public interface IIcadCircle : IIcadEntity
    {
        [DispId(1610743813)]
        int _handitem();
        [DispId(1610743814)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [DispId(1610743815)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(1610743816)]
        void Delete();
        [DispId(1610743818)]
        ZaldelixDictionary GetExtensionDictionary();
        [DispId(1610809359)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        [DispId(1610809360)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(1610809361)]
        ZaldelixEntity Copy();
        [DispId(1610809362)]
        void Erase();
        [DispId(1610809363)]
        void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(1610809364)]
        void Highlight([In] bool HighlightFlag);
        [DispId(1610809365)]
        ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        [DispId(1610809366)]
        ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [DispId(1610809367)]
        ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(1610809368)]
        void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(1610809369)]
        void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(1610809370)]
        void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(1610809371)]
        void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(1610809372)]
        void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [DispId(1610809373)]
        void Update();
        /// <summary>
        /// This member sits last, after the shared members, so its vtable slot comes after Update.
        /// </summary>
        [DispId(1610874892)]
        ZaldelixSelectionSet Offset([In] double Offset);
    }

    /// <summary>
    /// This interface is the root of the entity interfaces and inherits nothing. Its five members
    /// define the first slots that each entity interface above copies.
    /// </summary>
    [ComImport, Guid("1E9D415B-DC3A-4570-AFC7-8304064A1B72"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Handle")]
    public interface IIcadDbItem
    {
        [DispId(1610743813)]
        int _handitem();
        [DispId(1610743814)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [Out, In, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [DispId(1610743815)]
        void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(1610743816)]
        void Delete();
        [DispId(1610743818)]
        ZaldelixDictionary GetExtensionDictionary();
    }

    /// <summary>
    /// This interface describes the dictionary collection. It uses the same enumerator and
    /// DispId(0) Item pattern as IIcadBlocks.
    /// </summary>
    [ComImport, Guid("2E552076-8ACF-4DBD-91B7-CF425F90934D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Item")]
    public interface IIcadDictionaries : IEnumerable
    {
        /// <summary>
        /// This enumerator works the same way as the one in IIcadBlocks: the marshaler converts
        /// IEnumVARIANT so that foreach can walk the dictionaries.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// Unlike Item, Add returns the typed ZaldelixDictionary directly, so its result needs no
        /// cast.
        /// </summary>
        [DispId(1610743812)]
        ZaldelixDictionary Add([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// The result is returned as plain IDispatch rather than ZaldelixDictionary, so callers must
        /// cast it and check the resulting type before use.
        /// </summary>
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }
}
