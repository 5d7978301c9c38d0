namespace ZaldeLix
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Outgoing dispatch interface for the application's notifications, the one whose connection
    /// point IZaldelixApplicationEvents_EventProvider asks for. Sinks are matched by DispId, so the
    /// numbers 1 to 9 have to stay fixed.
    /// </summary>
    [ComImport, Guid("8156C5CC-4167-45E3-B1D5-7C5BB810DE83"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IZaldelixApplicationEvents
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Startup();
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void New([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument NewDocument);
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Open([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Save([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Close([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool BeforeExit();
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Exit();
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddinRun([In, MarshalAs(UnmanagedType.BStr)] string AddinFunctionName);
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Reinitialize();
    }

    /// <summary>
    /// The .NET side of the application's events. The event provider bridges each handler to the
    /// connection point through its add_ and remove_ methods; C# cannot let such methods implement
    /// declared events, and nothing in this solution subscribes, so no event is declared here.
    /// </summary>
    [ComEventInterface(typeof(IZaldelixApplicationEvents), typeof(IZaldelixApplicationEvents_EventProvider)), ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface IZaldelixApplicationEvents_Event
    {
    }

    /// <summary>
    /// Not COM-visible: these handler types are for the .NET event side only, and their signatures
    /// must match the dispatch methods above.
    /// </summary>
    [ComVisible(false)]
    public delegate void IZaldelixApplicationEvents_StartupEventHandler();

    [ComVisible(false)]
    public delegate void IZaldelixApplicationEvents_NewEventHandler([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument NewDocument);

    [ComVisible(false)]
    public delegate void IZaldelixApplicationEvents_OpenEventHandler([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);

    [ComVisible(false)]
    public delegate void IZaldelixApplicationEvents_SaveEventHandler([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);

    [ComVisible(false)]
    public delegate void IZaldelixApplicationEvents_CloseEventHandler([In, MarshalAs(UnmanagedType.Interface)] ZaldelixDocument Document);

    /// <summary>
    /// Returns bool to match BeforeExit; the sink helper gives false when no handler is set.
    /// </summary>
    [ComVisible(false)]
    public delegate bool IZaldelixApplicationEvents_BeforeExitEventHandler();

    [ComVisible(false)]
    public delegate void IZaldelixApplicationEvents_ExitEventHandler();

    [ComVisible(false)]
    public delegate void IZaldelixApplicationEvents_AddinRunEventHandler([In, MarshalAs(UnmanagedType.BStr)] string AddinFunctionName);

    [ComVisible(false)]
    public delegate void IZaldelixApplicationEvents_ReinitializeEventHandler();
}
