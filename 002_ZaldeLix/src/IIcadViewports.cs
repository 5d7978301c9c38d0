using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the viewport collection. It declares only what callers in this
    /// solution call through it. The type library's interface identifier is not at hand, so the
    /// Guid is a new one.
    /// </summary>
    [ComImport, Guid("7F1937A4-424D-450C-96C4-35B8FA381934"), TypeLibType((short)4176)]
    public interface IIcadViewports
    {
    }
}
