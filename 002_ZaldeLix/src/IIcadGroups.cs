/*
 * Declares the COM collection of groups. It can be enumerated with foreach, can create a group
 * from a name, and can look up a group by a VARIANT index.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
	[ComImport]
	[Guid("34FC8DFC-0BFE-4A38-B3C2-317D937DDFE0")]
	[DefaultMember("Item")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
	public interface IIcadGroups : IEnumerable
	{
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		IEnumerator GetEnumerator();

		[DispId(1610743812)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixGroup Add([In][MarshalAs(UnmanagedType.BStr)] string Name);

		/// <summary>
		/// DispId 0 makes Item the default value member, matching DefaultMember("Item"), so
		/// late-bound indexing on the collection calls it.
		/// </summary>
		[DispId(0)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixGroup Item([MarshalAs(UnmanagedType.Struct), In] object Index);
	}
}
