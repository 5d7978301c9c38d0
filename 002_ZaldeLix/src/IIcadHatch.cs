using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the hatch entity. It declares only what callers in this solution call
    /// through it. The type library's interface identifier is not at hand, so the Guid is a new
    /// one.
    /// </summary>
    [ComImport, Guid("D24F5226-AF35-4912-923B-8F42878B137D"), TypeLibType((short)4176)]
    public interface IIcadHatch
    {
    }
}
