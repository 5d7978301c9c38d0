using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// COM dual interface of the symbol table item. It declares only what callers in this solution
    /// call through it. The type library's interface identifier is not at hand, so the Guid is a
    /// new one. The table item interfaces derived from it declare their members again in slot
    /// order.
    /// </summary>
    [ComImport, Guid("DF120AD6-4AD7-4E54-9ABF-26F789DCD92E"), TypeLibType((short)4176)]
    public interface IIcadTableItem
    {
    }
}
