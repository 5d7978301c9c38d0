using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the construction line entity. It declares only what callers in this
    /// solution call through it. The type library's interface identifier is not at hand, so the
    /// Guid is a new one.
    /// </summary>
    [ComImport, Guid("7ADB8B01-2482-4E49-9FB8-04A8C323D0B5"), TypeLibType((short)4176)]
    public interface IIcadXline
    {
    }
}
