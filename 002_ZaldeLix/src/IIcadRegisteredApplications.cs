/*
 * Typed COM view of the registered application collection, through which callers can enumerate it,
 * add an entry by name or fetch one by index. Item is the default member, so default-member access
 * in late-bound callers reaches it.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace ZaldeLix
{
	[ComImport]
	[Guid("FEE03089-AF0C-4665-A40B-E10A2825A0BA")]
	[TypeLibType(4176)]
	[DefaultMember("Item")]
	public interface IIcadRegisteredApplications : IEnumerable
	{
		/// <summary>
		/// The custom marshaler adapts the COM enumerator to IEnumerator, which lets foreach walk
		/// the collection. The new modifier hides the inherited IEnumerable.GetEnumerator.
		/// </summary>
		[DispId(-4)]
		[TypeLibFunc(1)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie = "", MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		[DispId(1610743812)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixRegisteredApplication Add([In][MarshalAs(UnmanagedType.BStr)] string Name);

		[DispId(0)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixRegisteredApplication Item([In][MarshalAs(UnmanagedType.Struct)] object Index);
	}
}
