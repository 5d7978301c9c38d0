/*
 * Wraps a COM point object through a dual interface, with one method that sets its X, Y and Z
 * coordinates in one call.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [ComImport]
    [Guid("97A986A3-4405-4609-ABEB-AC275082EC4D")]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    [ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixPointClass : IIcadPoint, ZaldelixPoint
    {
        [DispId(1610743819)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetElement([In] double X_Value, [In] double Y_Value, [In] double Z_Value = 0D);
    }
}
