/*
 * Declares a COM class, marked creatable in its type library, for a colour value. Its four extern
 * methods forward to the native object to delete it or to set its colour from a book and colour
 * name pair or from red, green and blue components.
 */
namespace ZaldeLix
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("F13A0A35-EF7F-4C9E-A770-AE5CEC44DCEC"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class ZaldelixAcCmColorClass : IIcadAcCmColor, ZaldelixAcCmColor
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000b)]
        public virtual extern void Delete();
        /// <summary>
        /// BookName comes first here, while SetNames takes ColorName first. Both are BSTR strings,
        /// so a swapped pair still compiles without error.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000c)]
        public virtual extern void SetColorBookColor([In, MarshalAs(UnmanagedType.BStr)] string BookName, [In, MarshalAs(UnmanagedType.BStr)] string ColorName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000d)]
        public virtual extern void SetNames([In, MarshalAs(UnmanagedType.BStr)] string ColorName, [In, MarshalAs(UnmanagedType.BStr)] string BookName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000e)]
        public virtual extern void SetRGB([In] int Red, [In] int Green, [In] int Blue);
    }
}
