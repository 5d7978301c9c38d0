/*
 * Declares runtime-callable wrappers for four COM coclasses: an entity, an external reference, a
 * group and a collection of groups. Managed code can create each one by its class GUID or receive
 * it from other calls. None of the methods has a managed body. The runtime routes each extern
 * declaration to the COM object behind the interfaces the class lists, and the DispId values
 * expose the same members to late-bound callers through IDispatch. The entity and
 * external-reference classes share one member set with identical dispatch ids. Groups hands out
 * group objects through Add and Item, and both collection classes support foreach through the COM
 * new-enum mechanism.
 */
namespace ZaldeLix
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Reflection;
    
    #pragma warning disable 1591
    
    
    /// <summary>
    /// Because of ComImport with a Guid, `new ZaldelixEntityClass()` asks COM to create the object
    /// with this CLSID. ClassInterfaceType.None stops the runtime from generating a class
    /// interface, so members are reached only through the interfaces listed after the colon.
    /// </summary>
    [ComImport, DefaultMember("Handle"), Guid("AA351E9B-E17B-44AF-8FCB-69231B18CE0B"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixEntityClass : IIcadEntity, ZaldelixEntity
    {
        
        /// <summary>
        /// The call is forwarded to the COM object. The same dispatch id 0x60020005 is used for
        /// this method in the external-reference and group classes, so late-bound code reaching it
        /// by id behaves the same on all three.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern int _handitem();
        /// <summary>
        /// RotateObjects is Optional with a default of true, so a C# call that omits it sends true.
        /// The result comes back as a selection-set interface pointer.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6003000f)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In, Optional, DefaultParameterValue(true)] bool RotateObjects);
        /// <summary>
        /// GapBetweenLevels is Optional with no DefaultParameterValue, so a C# caller that omits it
        /// sends default(double). For example, ArrayRectangular(2, 3, 1, 10, 5) passes a level gap
        /// of 0.0.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030010)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        /// <summary>
        /// The result is marshaled as an entity interface pointer, not as this class type, so
        /// callers work with it through ZaldelixEntity.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030011)]
        public virtual extern ZaldelixEntity Copy();
        /// <summary>
        /// Delete, GetXData, SetXData and GetExtensionDictionary carry the 0x6002xxxx ids that the
        /// group class also uses, while Erase below uses the 0x6003xxxx range.
        /// </summary>
        [DispId(0x60020008)]
        public virtual extern void Delete();
        [DispId(0x60030012)]
        public virtual extern void Erase();
        /// <summary>
        /// Both points are In/Out by reference, so the COM side may replace the objects. Read
        /// MinPoint and MaxPoint after the call rather than keeping references taken before it.
        /// </summary>
        [DispId(0x60030013)]
        public virtual extern void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        /// <summary>
        /// AppName goes as a BSTR. The two arrays travel as VARIANTs in both directions: whatever
        /// the caller puts in is sent, then overwritten by what the COM side writes back.
        /// </summary>
        [DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [DispId(0x60030014)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// Unlike GetXData, this takes no application name; both arrays are sent one way as
        /// VARIANTs.
        /// </summary>
        [DispId(0x60020007)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        /// <summary>
        /// IntersectingObject is marshaled as IDispatch, so any COM-visible object can be passed,
        /// not only the entity wrappers declared here. Option is passed by value as the enum.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030015)]
        public virtual extern ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true when omitted, and the result is returned as an entity
        /// interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030016)]
        public virtual extern ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        /// <summary>
        /// This matches Mirror but takes a third point; MakeCopy likewise defaults to true.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030017)]
        public virtual extern ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [DispId(0x60030018)]
        public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(0x60030019)]
        public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a)]
        public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        /// <summary>
        /// BasePoint is passed as an interface pointer and ScaleFactor as a plain double; no range
        /// check happens on the managed side.
        /// </summary>
        [DispId(0x6003001b)]
        public virtual extern void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        /// <summary>
        /// The matrix is passed as an interface pointer, so a ZaldelixMatrix object must be built
        /// before the call.
        /// </summary>
        [DispId(0x6003001c)]
        public virtual extern void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [DispId(0x6003001d)]
        public virtual extern void Update();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
    }

    /// <summary>
    /// This declares the same members with the same dispatch ids as ZaldelixEntityClass, plus two
    /// attribute getters in the 0x6004xxxx range. Creating it with new uses this class's own CLSID.
    /// </summary>
    [ComImport, Guid("DFECE7F2-5B57-494E-BD4C-397073EC9D02"), DefaultMember("Handle"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixExternalReferenceClass : IIcadExternalReference, ZaldelixExternalReference
    {
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern int _handitem();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6003000f)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In, Optional, DefaultParameterValue(true)] bool RotateObjects);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030010)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030011)]
        public virtual extern ZaldelixEntity Copy();
        [DispId(0x60020008)]
        public virtual extern void Delete();
        [DispId(0x60030012)]
        public virtual extern void Erase();
        [DispId(0x60030013)]
        public virtual extern void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [DispId(0x60030014)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        [DispId(0x60020007)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030015)]
        public virtual extern ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030016)]
        public virtual extern ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030017)]
        public virtual extern ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [DispId(0x60030018)]
        public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [DispId(0x60030019)]
        public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a)]
        public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b)]
        public virtual extern void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(0x6003001c)]
        public virtual extern void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [DispId(0x6003001d)]
        public virtual extern void Update();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// The result is returned as a typed collection interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60040011)]
        public virtual extern ZaldelixAttributeReferences GetAttributes();
        /// <summary>
        /// The return value is a VARIANT converted to object, so the caller must inspect or cast
        /// its runtime type.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(0x60040012)]
        public virtual extern object GetConstantAttributes();
    }

    /// <summary>
    /// Because the class implements IEnumerable, foreach works on it through the GetEnumerator
    /// declared below. DefaultMember names Handle, which this class does not declare itself.
    /// </summary>
    [ComImport, DefaultMember("Handle"), Guid("F5D24BBF-C902-4AF3-ADFE-5224DA789A1F"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixGroupClass : IIcadGroup, ZaldelixGroup, IEnumerable
    {
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        public virtual extern int _handitem();
        /// <summary>
        /// Index is a plain int here, whereas ZaldelixGroupsClass.Item takes a VARIANT.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030002)]
        public virtual extern ZaldelixEntity Item([In] int Index);
        /// <summary>
        /// DispId -4 is the standard new-enum id. The custom marshaler wraps the returned COM
        /// IEnumVARIANT as an IEnumerator, and TypeLibFunc(1) marks the method restricted, hiding
        /// it from type-library browsers.
        /// </summary>
        [TypeLibFunc(1), DispId(-4)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [DispId(0x60030009)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// Objects travels as one VARIANT, so its managed runtime type decides how it is marshaled;
        /// RemoveItems works the same way.
        /// </summary>
        [DispId(0x6003000c)]
        public virtual extern void AppendItems([In, MarshalAs(UnmanagedType.Struct)] object Objects);
        [DispId(0x6003000d)]
        public virtual extern void RemoveItems([In, MarshalAs(UnmanagedType.Struct)] object Objects);
        [DispId(0x6003000e)]
        public virtual extern void Update();
        /// <summary>
        /// GetXData, SetXData, Delete and GetExtensionDictionary use the same dispatch ids as in
        /// the entity classes.
        /// </summary>
        [DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        [DispId(0x60020007)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [DispId(0x60020008)]
        public virtual extern void Delete();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
    }

    /// <summary>
    /// DefaultMember("Item") matches the DispId(0) on Item, so late-bound default-member access and
    /// reflection-based indexing both resolve to Item.
    /// </summary>
    [ComImport, Guid("08408B6A-4231-41BB-AED8-96B768F43B71"), DefaultMember("Item"), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixGroupsClass : IIcadGroups, ZaldelixGroups, IEnumerable
    {
        
        /// <summary>
        /// Name is sent as a BSTR; the new group is returned as a ZaldelixGroup interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020004)]
        public virtual extern ZaldelixGroup Add([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// This uses the same new-enum marshaling as the group class, so foreach over the groups
        /// yields whatever objects the COM enumerator returns, typed as object.
        /// </summary>
        [TypeLibFunc(1), DispId(-4)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 makes this the default member. Index is sent as a VARIANT, so its managed type
        /// reaches the COM side as the variant type, and the COM side decides which values it
        /// accepts.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0)]
        public virtual extern ZaldelixGroup Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }
}
