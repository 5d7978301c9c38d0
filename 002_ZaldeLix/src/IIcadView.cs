using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the named view. It declares only what callers in this solution call
    /// through it. The type library's interface identifier is not at hand, so the Guid is a new
    /// one.
    /// </summary>
    [ComImport, Guid("534CD515-209F-40B1-A474-C32E51430F72"), TypeLibType((short)4176)]
    public interface IIcadView
    {
    }
}
