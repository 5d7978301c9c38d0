/*
 * Typed COM view of a registered application table item, with five members: _handitem, reading and
 * writing extended data, Delete and GetExtensionDictionary. Each member is an InternalCall stub
 * forwarded to the native object by DispId, and declaration order fixes the native slot each call
 * reaches.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace ZaldeLix
{
	[ComImport]
	[Guid("13802931-7001-408C-BD98-9533037D73C1")]
	[TypeLibType(4176)]
	[DefaultMember("Handle")]
	public interface IIcadRegisteredApplication : IIcadTableItem
	{
		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int _handitem();

		/// <summary>
		/// The type and data arrays come back through ref VARIANTs that the server writes.
		/// </summary>
		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetXData([In][MarshalAs(UnmanagedType.BStr)] string AppName, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object DataArray);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetXData([In][MarshalAs(UnmanagedType.Struct)] object TypeArray, [In][MarshalAs(UnmanagedType.Struct)] object DataArray);

		[DispId(1610743816)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Delete();

		[DispId(1610743818)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		ZaldelixDictionary GetExtensionDictionary();
	}
}
