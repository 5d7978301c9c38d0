/*
 * Declares four COM-imported classes through which managed code reaches unmanaged objects: a
 * registered application, a collection of them, a ray and a region. No method has a managed body.
 * Every member is extern, so each call goes through the runtime's COM interop to the object behind
 * the instance, with arguments converted as the MarshalAs attributes state. Each class fills its
 * two or three interfaces by matching member names and signatures. All three object classes share
 * the handle, XData, delete and dictionary calls under equal DispIds, and the ray and region
 * classes also share the entity calls.
 */
namespace ZaldeLix
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    using System.Security;

    /// <summary>
    /// ClassInterface 0 stops the runtime from generating a class interface, so these members are
    /// reached through the implemented interfaces or the class itself. The Guid is the class
    /// identity the runtime uses when a new instance is created.
    /// </summary>
    [ComImport, ClassInterface((short) 0), Guid("8178DCDC-C949-4594-B94C-9118F265FC54"), TypeLibType(2), DefaultMember("Handle")]
    public class ZaldelixRegisteredApplicationClass : IIcadRegisteredApplication, ZaldelixRegisteredApplication
    {
        /// <summary>
        /// Returns an int from the COM object; the ray and region classes use the same DispId for
        /// this call.
        /// </summary>
        [DispId(0x60020005)]
        public virtual extern int _handitem();
        [DispId(0x60020008)]
        public virtual extern void Delete();
        /// <summary>
        /// AppName goes out as a BSTR. TypeArray and DataArray travel as VARIANTs in both
        /// directions, so the caller passes variables and reads what the COM object writes back
        /// into them.
        /// </summary>
        [DispId(0x60020006)]
        public virtual extern void GetXData([MarshalAs(UnmanagedType.BStr), In] string AppName, [In, MarshalAs(UnmanagedType.Struct), Out] ref object TypeArray, [In, MarshalAs(UnmanagedType.Struct), Out] ref object DataArray);
        /// <summary>
        /// The returned interface pointer is wrapped so the caller holds it as a
        /// ZaldelixDictionary.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a)]
        public virtual extern ZaldeLix.ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// Unlike GetXData, this call takes no application name. Both arrays are passed as VARIANTs
        /// in one direction only, so nothing written on the COM side comes back through them.
        /// </summary>
        [DispId(0x60020007)]
        public virtual extern void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);
    }

    /// <summary>
    /// Together with DispId 0 on Item, DefaultMember marks Item as the default member, so
    /// late-bound callers can index the collection directly.
    /// </summary>
    [ComImport, DefaultMember("Item"), Guid("A61ADEA5-ABD1-4C15-B91A-89B879E3C118"), ClassInterface((short) 0), TypeLibType(2)]
    public class ZaldelixRegisteredApplicationsClass : IIcadRegisteredApplications, ZaldelixRegisteredApplications, IEnumerable
    {
        /// <summary>
        /// DispId -4 is the COM new-enum identifier. The custom marshaler turns the returned
        /// enumerator into an IEnumerator, which lets foreach walk the collection through
        /// IEnumerable.
        /// </summary>
        [DispId(-4), TypeLibFunc(1)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Sends the name as a BSTR and returns the interface of the resulting entry.
        /// </summary>
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixRegisteredApplication Add([MarshalAs(UnmanagedType.BStr), In] string Name);
        /// <summary>
        /// Index is passed as a VARIANT, so any value a VARIANT can hold may be given. The COM
        /// object decides what it accepts, and a failing HRESULT surfaces as an exception.
        /// </summary>
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixRegisteredApplication Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// Carries the same shared calls as the registered-application class, plus the entity
    /// operations; unlike that class, it has no TypeLibType attribute.
    /// </summary>
    [ComImport, Guid("621A3D50-C3D0-4ED6-AFEC-78074D944156"), ClassInterface((short) 0), DefaultMember("Handle")]
    public class ZaldelixRayClass : IIcadRay, ZaldelixRay
    {
        [DispId(0x60020005)]
        public virtual extern int _handitem();
        [DispId(0x60020006)]
        public virtual extern void GetXData([MarshalAs(UnmanagedType.BStr), In] string AppName, [In, MarshalAs(UnmanagedType.Struct), Out] ref object TypeArray, [In, MarshalAs(UnmanagedType.Struct), Out] ref object DataArray);
        [DispId(0x60020007)]
        public virtual extern void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);
        [DispId(0x60020008)]
        public virtual extern void Delete();
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects is optional, so a call with four arguments passes true for it.
        /// </summary>
        [DispId(0x6003000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint PointOnAxis, [In, Optional, DefaultParameterValue(true)] bool RotateObjects);
        /// <summary>
        /// GapBetweenLevels is marked Optional with no default value, so a C# caller that omits it
        /// passes 0.0, the default for double.
        /// </summary>
        [DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [DispId(0x60030011)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixEntity Copy();
        [DispId(0x60030012)]
        public virtual extern void Erase();
        /// <summary>
        /// MinPoint and MaxPoint are in/out references, and the points come back through the
        /// variables the caller passes.
        /// </summary>
        [DispId(0x60030013)]
        public virtual extern void GetBoundingBox([In, MarshalAs(UnmanagedType.Interface), Out] ref ZaldeLix.ZaldelixPoint MinPoint, [In, MarshalAs(UnmanagedType.Interface), Out] ref ZaldeLix.ZaldelixPoint MaxPoint);
        [DispId(0x60030014)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// IntersectingObject is marshaled as IDispatch, so any object that can be exposed that way
        /// is accepted, not one fixed entity type. Option is passed by value as a
        /// ZcIntersectOptions value.
        /// </summary>
        [DispId(0x60030015)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// When MakeCopy is omitted, true is passed; the result comes back as a ZaldelixEntity
        /// interface.
        /// </summary>
        [DispId(0x60030016)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point2, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        /// <summary>
        /// Takes three points instead of Mirror's two. MakeCopy again passes true when omitted.
        /// </summary>
        [DispId(0x60030017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point3, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [DispId(0x60030018)]
        public virtual extern void Move([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point2);
        [DispId(0x60030019)]
        public virtual extern void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a)]
        public virtual extern void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b)]
        public virtual extern void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(0x6003001c)]
        public virtual extern void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixMatrix Matrix);
        [DispId(0x6003001d)]
        public virtual extern void Update();
        /// <summary>
        /// Offset is the only ray member whose DispId falls in the 0x6004 range, and it returns a
        /// selection set rather than an entity.
        /// </summary>
        [DispId(0x60040006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixSelectionSet Offset([In] double Offset);
    }

    /// <summary>
    /// Declares the same shared and entity calls as the ray class, with matching DispIds but in a
    /// different order, plus Explode and Boolean; it has no Offset.
    /// </summary>
    [ComImport, Guid("0852D14A-4622-4C20-B6F9-FF89156546F3"), ClassInterface((short) 0), DefaultMember("Handle")]
    public class ZaldelixRegionClass : IIcadRegion, ZaldelixRegion
    {
        [DispId(0x60020005)]
        public virtual extern int _handitem();
        [DispId(0x60020006)]
        public virtual extern void GetXData([MarshalAs(UnmanagedType.BStr), In] string AppName, [In, MarshalAs(UnmanagedType.Struct), Out] ref object TypeArray, [In, MarshalAs(UnmanagedType.Struct), Out] ref object DataArray);
        [DispId(0x60020007)]
        public virtual extern void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);
        [DispId(0x60020008)]
        public virtual extern void Delete();
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixDictionary GetExtensionDictionary();
        [DispId(0x6003000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint CenterPoint, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint PointOnAxis, [In, Optional, DefaultParameterValue(true)] bool RotateObjects);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030010)]
        public virtual extern ZaldeLix.ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        /// <summary>
        /// The result arrives as a VARIANT converted to object, so the caller must inspect or cast
        /// it; this declaration fixes no element type.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(0x6004000a)]
        public virtual extern object Explode();
        [DispId(0x6003001d)]
        public virtual extern void Update();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030011)]
        public virtual extern ZaldeLix.ZaldelixEntity Copy();
        [DispId(0x60030016)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixEntity Mirror([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point2, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030017)]
        public virtual extern ZaldeLix.ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldeLix.ZaldelixPoint Point3, [In, Optional, DefaultParameterValue(true)] bool MakeCopy);
        [DispId(0x60030015)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldeLix.ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// Takes a ZcBooleanType operation and a second region passed as an interface pointer.
        /// Nothing is returned, so any change shows only on the COM objects involved.
        /// </summary>
        [DispId(0x60040009)]
        public virtual extern void Boolean([In] ZcBooleanType Operation, [In, MarshalAs(UnmanagedType.Interface)] ZaldeLix.ZaldelixRegion pObject);
        [DispId(0x60030012)]
        public virtual extern void Erase();
        [DispId(0x60030013)]
        public virtual extern void GetBoundingBox([In, MarshalAs(UnmanagedType.Interface), Out] ref ZaldeLix.ZaldelixPoint MinPoint, [In, MarshalAs(UnmanagedType.Interface), Out] ref ZaldeLix.ZaldelixPoint MaxPoint);
        [DispId(0x60030014)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        [DispId(0x60030018)]
        public virtual extern void Move([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point2);
        [DispId(0x60030019)]
        public virtual extern void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint BasePoint, [In] double RotationAngle);
        [DispId(0x6003001a)]
        public virtual extern void Rotate3D([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b)]
        public virtual extern void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixPoint BasePoint, [In] double ScaleFactor);
        /// <summary>
        /// The matrix is passed as an interface pointer and the call returns nothing, so the result
        /// appears only on the region itself.
        /// </summary>
        [DispId(0x6003001c)]
        public virtual extern void TransformBy([MarshalAs(UnmanagedType.Interface), In] ZaldeLix.ZaldelixMatrix Matrix);
    }
}
