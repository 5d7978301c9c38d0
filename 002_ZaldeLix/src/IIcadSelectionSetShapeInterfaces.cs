/*
 * Declares three COM interop interfaces through which .NET code drives a COM automation server: a
 * set of selected entities, the collection that creates and looks up named sets, and a shape
 * entity. Each is ComImport with InternalCall members, so the runtime forwards each call to the
 * COM object through its vtable. The DispId on each member identifies it to late-bound IDispatch
 * callers. Both collection interfaces expose a DispId -4 enumerator and a DispId 0 Item member, so
 * foreach and indexed access both work.
 */
using System;
using System.Runtime.InteropServices;
using System.Reflection;
using System.Collections;
using System.Runtime.CompilerServices;

namespace ZaldeLix
{
    // IIcadSelectionSet
    [ComImport, DefaultMember("Item")]
    [Guid("3048CAED-4DF9-437E-91A7-C044E690A236"), TypeLibType((short)4176)]
    public interface IIcadSelectionSet : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard new-enum identifier; the custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator. The new modifier hides IEnumerable.GetEnumerator so
        /// these marshaling attributes apply when a foreach runs over the set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(1)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// The entities travel as one VARIANT (UnmanagedType.Struct), so the caller must pass an
        /// array the server accepts rather than a single entity object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020010)]
        void AddItems([In, MarshalAs(UnmanagedType.Struct)] object ArrayOfEntities);
        [DispId(0x60020011), MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();
        [DispId(0x60020012), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020013)]
        void Erase();
        [DispId(0x60020014), MethodImpl(MethodImplOptions.InternalCall)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// DispId 0 together with DefaultMember("Item") makes this the default member, so
        /// late-bound callers can index the set directly; the result comes back as an IDispatch
        /// reference typed as object.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall)]
        object Item([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020016)]
        void RemoveItems([In, MarshalAs(UnmanagedType.Struct)] object Entities);
        /// <summary>
        /// Each Optional object parameter left out by a C# caller is passed as Type.Missing.
        /// FilterType and FilterData are separate VARIANTs, so a caller filtering the selection
        /// supplies both.
        /// </summary>
        [DispId(0x60020017), MethodImpl(MethodImplOptions.InternalCall)]
        void Select([In] ZcSelectionSetType Type, [In, Optional, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, Optional, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Struct), Optional] object FilterType, [Optional, In, MarshalAs(UnmanagedType.Struct)] object FilterData);
        [DispId(0x60020018), MethodImpl(MethodImplOptions.InternalCall)]
        void SelectAtPoint([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point, [In, MarshalAs(UnmanagedType.Struct), Optional] object FilterType, [Optional, In, MarshalAs(UnmanagedType.Struct)] object FilterData);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020019)]
        void SelectByPolygon([In] ZcSelectionSetType Type, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoints PolygonPoints, [In, MarshalAs(UnmanagedType.Struct), Optional] object FilterType, [MarshalAs(UnmanagedType.Struct), Optional, In] object FilterData);
        /// <summary>
        /// Like the other Select methods this takes no return value; the entities it picks are read
        /// afterwards through Item, Count or enumeration on this same set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002001a)]
        void SelectOnScreen([MarshalAs(UnmanagedType.Struct), In, Optional] object FilterType, [Optional, In, MarshalAs(UnmanagedType.Struct)] object FilterData);
        [DispId(0x6002001b), MethodImpl(MethodImplOptions.InternalCall)]
        void Update();
        /// <summary>
        /// Returns a new set object through its COM interface, unlike the transform methods below,
        /// which act on the entities already in this set and return nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002001c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet Copy();
        /// <summary>
        /// When MakeCopy is omitted, C# inserts true, so a call with only the two points requests a
        /// mirrored copy and returns the resulting set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002001d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002001e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(0x6002001f), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020020)]
        void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020021)]
        void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020022)]
        void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [DispId(0x60020023), MethodImpl(MethodImplOptions.InternalCall)]
        void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        /// <summary>
        /// Name and Count come last because their DispIds and slots are not in these sources; the
        /// slots above keep their places. Count is the number of entities in the set.
        /// </summary>
        [DispId(0x60020001)]
        string Name
        {
            [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        /// <summary>
        /// Placed after Name, so in the vtable this getter follows Name's getter and sits after
        /// every method declared above it.
        /// </summary>
        [DispId(0x60020002)]
        int Count
        {
            [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
    }


    // IIcadSelectionSets
    [ComImport, Guid("CA23CDD4-9E1A-4CE3-9790-88572C9837E7"), TypeLibType((short)4176), DefaultMember("Item")]
    public interface IIcadSelectionSets : IEnumerable
    {
        /// <summary>
        /// Same enumeration mapping as the selection set, so foreach over this collection yields
        /// ZaldelixSelectionSet objects as plain object items.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(1)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// The name goes to the server as a BSTR; the returned interface is the newly added set,
        /// ready for Select calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet Add([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Index is a VARIANT rather than an int, so callers can pass either a position or a set
        /// name to the same default member.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }


    // IIcadShape
    [ComImport, TypeLibType((short)4176), Guid("E0987FB4-4617-4C9D-B663-6296769D6FF6"), DefaultMember("Handle")]
    public interface IIcadShape : IIcadEntity
    {
        /// <summary>
        /// The CLR lays out a ComImport interface's vtable only from members declared in that
        /// interface, so this one restates the entity members in slot order; reordering any
        /// declaration here shifts every later call to the wrong slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        new int _handitem();
        /// <summary>
        /// Both arrays are ref VARIANTs that the server fills in place, so callers pass variables
        /// that receive the type codes and values for the named application.
        /// </summary>
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall)]
        void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Type and data arrays are sent together in one call; the call takes no application name
        /// argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020007)]
        void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixDictionary GetExtensionDictionary();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is Optional without a default value, so a C# caller that omits it sends
        /// 0.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030012)]
        void Erase();
        /// <summary>
        /// The two points are in/out interface references; the server writes the extents back into
        /// the variables the caller passes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030013)]
        void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [DispId(0x60030014), MethodImpl(MethodImplOptions.InternalCall)]
        void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// The other object goes across as IDispatch, and the Option value selects how the
        /// intersection is computed; the intersection points come back as one ZaldelixPoints
        /// object.
        /// </summary>
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints IntersectWith([MarshalAs(UnmanagedType.IDispatch), In] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// Returns a ZaldelixEntity rather than a selection set because it acts on this single
        /// shape; MakeCopy again becomes true when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030016)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [DispId(0x60030018), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
        void Rotate([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint Point2, [In] double RotationAngle);
        [DispId(0x6003001b), MethodImpl(MethodImplOptions.InternalCall)]
        void ScaleEntity([MarshalAs(UnmanagedType.Interface), In] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        /// <summary>
        /// Last declared slot of this interface, so any member added here must follow it to keep
        /// the earlier slots in place.
        /// </summary>
        [DispId(0x6003001d), MethodImpl(MethodImplOptions.InternalCall)]
        void Update();
    }
}
