using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the user coordinate system. It declares only what callers in this
    /// solution call through it. The type library's interface identifier is not at hand, so the
    /// Guid is a new one.
    /// </summary>
    [ComImport, Guid("82C016BD-19DA-42F6-8318-A74A75ECE717"), TypeLibType((short)4176)]
    public interface IIcadUserCoordSystem
    {
    }
}
