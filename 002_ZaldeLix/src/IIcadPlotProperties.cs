/*
 * Declares the custom plot scale as a numerator and denominator pair. The getter takes ref
 * doubles, so callers must initialise both variables, for example to 0, before reading the scale
 * back.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace ZaldeLix
{
    [Guid("6F0EAE96-C763-4624-8410-817B81F57247"), TypeLibType((short)0x1040), ComImport]
    public interface IIcadPlotProperties
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
        void GetCustomScale(ref double pNumeratorInScale, ref double pDenominatorInScale);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
        void SetCustomScale(double nNumeratorInScale, double nDenominatorInScale);
    }
}
