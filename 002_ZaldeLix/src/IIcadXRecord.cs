using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the extended record. It declares only what callers in this solution
    /// call through it. The type library's interface identifier is not at hand, so the Guid is a
    /// new one.
    /// </summary>
    [ComImport, Guid("C4B3B4E4-6268-4D14-BAEB-D284356D0691"), TypeLibType((short)4176)]
    public interface IIcadXRecord
    {
    }
}
