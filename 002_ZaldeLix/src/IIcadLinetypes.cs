using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the linetype collection. It declares only what callers in this
    /// solution call through it. The type library's interface identifier is not at hand, so the
    /// Guid is a new one.
    /// </summary>
    [ComImport, Guid("CC51844A-A7E8-4D6A-8AB2-E6D84F7DD78C"), TypeLibType((short)4176)]
    public interface IIcadLinetypes
    {
    }
}
