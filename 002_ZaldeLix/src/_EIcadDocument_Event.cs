namespace ZaldeLix
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The .NET side of the document events. _EIcadDocument_EventProvider bridges each handler to
    /// the connection point through its add_ and remove_ methods; C# cannot let such methods
    /// implement declared events, and nothing in this solution subscribes, so no event is declared
    /// here.
    /// </summary>
    [ComEventInterface(typeof(_EIcadDocument), typeof(_EIcadDocument_EventProvider)), ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _EIcadDocument_Event
    {
    }
}
