using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the document window collection. It declares only what callers in this
    /// solution call through it. The type library's interface identifier is not at hand, so the
    /// Guid is a new one.
    /// </summary>
    [ComImport, Guid("F9CDD7C0-63C1-4F1D-B67B-53A711A13671"), TypeLibType((short)4176)]
    public interface IIcadWindows
    {
    }
}
