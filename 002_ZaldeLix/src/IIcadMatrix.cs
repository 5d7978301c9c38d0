/*
 * Reads and writes one entry of a COM matrix at a time, addressed by row and column, through two
 * dual-interface slots that must stay in this order.
 */
namespace ZaldeLix {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [Guid("D4E7FB2C-E73F-43B5-87C8-E65E42710632")]
    [ComImport()]
    [TypeLibType(4176)]
    public interface IIcadMatrix {
        
        [DispId(1610743810)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        double GetValue([In] int Row, [In] int Column);
        
        [DispId(1610743811)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetValue([In] int Row, [In] int Column, [In] double Value);
    }
}
