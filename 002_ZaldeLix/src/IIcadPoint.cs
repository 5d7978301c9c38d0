/*
 * Declares a COM point whose three coordinates are set in one call. Z defaults to 0.0, so
 * SetElement(1, 2) sends (1, 2, 0).
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace ZaldeLix
{
    [ComImport, TypeLibType((short)0x1050), Guid("3D2263C3-D8F9-4EDB-8D85-7073777D475E")]
    public interface IIcadPoint
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743819)]
        void SetElement([In] double X_Value, [In] double Y_Value, [In] double Z_Value = 0.0);
    }
}
