using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the named view collection. It declares only what callers in this
    /// solution call through it. The type library's interface identifier is not at hand, so the
    /// Guid is a new one.
    /// </summary>
    [ComImport, Guid("EB5089D8-FA17-461D-B409-6A8D37F90636"), TypeLibType((short)4176)]
    public interface IIcadViews
    {
    }
}
