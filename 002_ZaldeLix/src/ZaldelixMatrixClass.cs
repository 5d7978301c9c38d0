/*
 * Gives managed code cell access to a server-side matrix: GetValue reads and SetValue writes one
 * cell by row and column. Both are extern COM calls with no index checks in managed code, so
 * out-of-range handling is left to the server.
 */
namespace ZaldeLix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType((short) 2), Guid("E6CAB02E-F7D4-44E9-9E1A-44B101E39173")]
    public class ZaldelixMatrixClass : IIcadMatrix, ZaldelixMatrix
    {
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double GetValue([In] int Row, [In] int Column);
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetValue([In] int Row, [In] int Column, [In] double Value);
    }
}
