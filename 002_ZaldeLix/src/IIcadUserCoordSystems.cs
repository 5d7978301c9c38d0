using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the user coordinate system collection. It declares only what callers
    /// in this solution call through it. The type library's interface identifier is not at hand, so
    /// the Guid is a new one.
    /// </summary>
    [ComImport, Guid("1FC7D0DA-BD43-46AB-9B4A-B2370B538084"), TypeLibType((short)4176)]
    public interface IIcadUserCoordSystems
    {
    }
}
