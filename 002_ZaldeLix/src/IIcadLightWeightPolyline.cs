using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the lightweight polyline entity. It declares only what callers in this
    /// solution call through it. The type library's interface identifier is not at hand, so the
    /// Guid is a new one.
    /// </summary>
    [ComImport, Guid("7E51115B-677E-40FA-B742-F3F3BF026938"), TypeLibType((short)4176)]
    public interface IIcadLightWeightPolyline
    {
    }
}
