/*
 * Wraps COM plot properties through a dual interface that carries only a custom scale. The scale
 * is stored as a numerator and denominator pair: SetCustomScale writes the pair, and
 * GetCustomScale fills two ref doubles in the same order.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("2C121BCF-3F54-4F48-A8C6-E4F09D64B30C")]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    public class ZaldelixPlotPropertiesClass : IIcadPlotProperties, ZaldelixPlotProperties
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(13)]
        public virtual extern void GetCustomScale(ref double pNumeratorInScale, ref double pDenominatorInScale);

        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetCustomScale(double nNumeratorInScale, double nDenominatorInScale);
    }
}
