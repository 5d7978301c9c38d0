using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the linetype table item. It declares only what callers in this
    /// solution call through it. The type library's interface identifier is not at hand, so the
    /// Guid is a new one.
    /// </summary>
    [ComImport, Guid("B3E88AB5-D0D4-4EE3-9EE3-0682F4CD89F8"), TypeLibType((short)4176)]
    public interface IIcadLinetype
    {
    }
}
