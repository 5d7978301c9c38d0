using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the trace entity. It declares only what callers in this solution call
    /// through it. The type library's interface identifier is not at hand, so the Guid is a new
    /// one.
    /// </summary>
    [ComImport, Guid("7441164A-0A3E-4032-9660-4EFE785C26F3"), TypeLibType((short)4176)]
    public interface IIcadTrace
    {
    }
}
