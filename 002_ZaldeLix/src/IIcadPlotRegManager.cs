/*
 * Declares an IUnknown-based COM interface, so calls bind only through vtable order and not
 * through the dispatch ids. It offers two parameterless import and export calls and a read-only
 * property that returns a ZaldelixPlotProperties object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace ZaldeLix
{
    [Guid("8CCF2F56-B312-4FB0-A131-34CAE7C6292F"), TypeLibType((short)80), InterfaceType((short)1), ComImport]
    public interface IIcadPlotRegManager
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        void ImportRegPlotProperties();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void ExportRegPlotProperties();
        [DispId(3)]
        ZaldelixPlotProperties RegPlotProperties
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
