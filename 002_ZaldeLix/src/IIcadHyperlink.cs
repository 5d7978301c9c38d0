using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the hyperlink. It declares only what callers in this solution call
    /// through it. The type library's interface identifier is not at hand, so the Guid is a new
    /// one.
    /// </summary>
    [ComImport, Guid("DD5BA17D-78DE-42F4-8F35-3691F9918AF1"), TypeLibType((short)4176)]
    public interface IIcadHyperlink
    {
    }
}
