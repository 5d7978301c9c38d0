using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the hyperlink collection. It declares only what callers in this
    /// solution call through it. The type library's interface identifier is not at hand, so the
    /// Guid is a new one.
    /// </summary>
    [ComImport, Guid("E7058536-7263-46AA-996C-F65C08278BE8"), TypeLibType((short)4176)]
    public interface IIcadHyperlinks
    {
    }
}
