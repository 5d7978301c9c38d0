using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the document window. It declares only what callers in this solution
    /// call through it. The type library's interface identifier is not at hand, so the Guid is a
    /// new one.
    /// </summary>
    [ComImport, Guid("4A511840-D68E-4D52-9F2A-110116CACF33"), TypeLibType((short)4176)]
    public interface IIcadWindow
    {
    }
}
