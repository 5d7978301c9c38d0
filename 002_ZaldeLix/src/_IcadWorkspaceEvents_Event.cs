namespace ZaldeLix
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The .NET side of the workspace events. _IcadWorkspaceEvents_EventProvider bridges each
    /// handler to the connection point through its add_ and remove_ methods; C# cannot let such
    /// methods implement declared events, and nothing in this solution subscribes, so no event is
    /// declared here.
    /// </summary>
    [ComEventInterface(typeof(_IcadWorkspaceEvents), typeof(_IcadWorkspaceEvents_EventProvider)), ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _IcadWorkspaceEvents_Event
    {
    }
}
