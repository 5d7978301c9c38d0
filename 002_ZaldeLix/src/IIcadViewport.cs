using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the viewport. It declares only what callers in this solution call
    /// through it. The type library's interface identifier is not at hand, so the Guid is a new
    /// one.
    /// </summary>
    [ComImport, Guid("B2769E9C-8673-4CAC-9982-3030F563E1A2"), TypeLibType((short)4176)]
    public interface IIcadViewport
    {
    }
}
