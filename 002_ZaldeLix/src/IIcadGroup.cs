/*
 * Declares the COM interface for a group of entities. It restates the base item members, then adds
 * indexed access to members, enumeration, highlighting, adding and removing items, and refresh. It
 * also implements IEnumerable, so a group can be used in foreach.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
	[ComImport]
	[Guid("BBF13D76-E14B-49A9-9BC1-BCABE07AA22E")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
	[DefaultMember("Handle")]
	public interface IIcadGroup : IIcadDbItem, IEnumerable
	{
		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new int _handitem();

		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.Struct), In, Out] ref object TypeArray, [MarshalAs(UnmanagedType.Struct), In, Out] ref object DataArray);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void SetXData([MarshalAs(UnmanagedType.Struct), In] object TypeArray, [MarshalAs(UnmanagedType.Struct), In] object DataArray);

		[DispId(1610743816)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void Delete();

		[DispId(1610743818)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		new ZaldelixDictionary GetExtensionDictionary();

		/// <summary>
		/// Index is an int and the member comes back as an entity interface pointer.
		/// </summary>
		[DispId(1610809346)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixEntity Item([In] int Index);

		/// <summary>
		/// DispId -4 is the standard new-enumerator id. The custom marshaler wraps the returned COM
		/// enumerator as an IEnumerator, which is what makes foreach work. FRestricted hides the
		/// member from type-library browsers.
		/// </summary>
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();

		[DispId(1610809353)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Highlight([In] bool HighlightFlag);

		/// <summary>
		/// Objects is passed as a VARIANT, so the COM side decides which shapes it accepts.
		/// RemoveItems takes its argument the same way.
		/// </summary>
		[DispId(1610809356)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void AppendItems([MarshalAs(UnmanagedType.Struct), In] object Objects);

		[DispId(1610809357)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void RemoveItems([MarshalAs(UnmanagedType.Struct), In] object Objects);

		[DispId(1610809358)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Update();
	}
}
