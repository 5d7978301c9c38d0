/*
 * Wraps a COM collection of plot configurations. It supports foreach through the standard
 * enumerator dispatch ID, adds entries by name, and looks them up through a default Item member.
 * Every method is an extern stub that the runtime dispatches to the COM object.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("4C09F41A-03EF-43F9-B060-3DB58112BBF1")]
    [DefaultMember("Item")]
    public class ZaldelixPlotConfigurationsClass : IIcadPlotConfigurations, ZaldelixPlotConfigurations, IEnumerable
    {
        [DispId(-4)]
        [TypeLibFunc(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPlotConfiguration Add([In][MarshalAs(UnmanagedType.BStr)] string Name, [Optional][In][MarshalAs(UnmanagedType.Struct)] object ModelType);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0)]
        public virtual extern ZaldelixPlotConfiguration Item([In][MarshalAs(UnmanagedType.Struct)] object Index);
    }
}
