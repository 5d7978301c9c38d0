using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the utility object. It declares only what callers in this solution
    /// call through it. The type library's interface identifier is not at hand, so the Guid is a
    /// new one.
    /// </summary>
    [ComImport, Guid("BE7F27D1-4AF9-4C60-82E0-47D390F5BFD5"), TypeLibType((short)4176)]
    public interface IIcadUtility
    {
    }
}
