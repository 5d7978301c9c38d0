using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the layer table item. It declares only what callers in this solution
    /// call through it. The type library's interface identifier is not at hand, so the Guid is a
    /// new one.
    /// </summary>
    [ComImport, Guid("63AC921C-1D1F-469F-924E-4A09850ED557"), TypeLibType((short)4176)]
    public interface IIcadLayer
    {
    }
}
