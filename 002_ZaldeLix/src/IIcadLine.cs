using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the line entity. It declares only what callers in this solution call
    /// through it. The type library's interface identifier is not at hand, so the Guid is a new
    /// one.
    /// </summary>
    [ComImport, Guid("3ED85EAE-7190-4932-8463-801F3258E5A2"), TypeLibType((short)4176)]
    public interface IIcadLine
    {
    }
}
