/*
 * Declares a dual COM interface through which managed code drives one open drawing: saving,
 * printing, import and export, system and Lisp variables, commands and undo marks. No member has a
 * managed body. The runtime forwards each call to the COM object through its vtable slot or
 * through IDispatch with the member's DispId. Strings go as BSTRs and objects as VARIANTs or
 * interface pointers, and a failing HRESULT comes back as an exception.
 */
namespace ZaldeLix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With no InterfaceType attribute the interface counts as dual, so its slots follow the seven
    /// IUnknown and IDispatch slots in declaration order. Reordering, inserting or removing a
    /// member shifts every later slot and sends early-bound calls to the wrong method.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("E06AA0C6-AE52-42AC-9E48-37CB38E3C338")]
    public interface IIcadDocument
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020036)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet PickfirstSelectionSet();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020037)][return: MarshalAs(UnmanagedType.BStr)]
        string WindowTitle();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020038)]
        void StartUndoMark();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020039)]
        void EndUndoMark();
        [DispId(0x60020040), MethodImpl(MethodImplOptions.InternalCall)]
        void Activate();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020041)]
        void Close([In, Optional, DefaultParameterValue(true)] bool SaveChanges, [Optional, MarshalAs(UnmanagedType.BStr), In] string File);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020042)]
        void Export([MarshalAs(UnmanagedType.BStr), In] string FileName, [MarshalAs(UnmanagedType.BStr), In] string Extension, [Optional, MarshalAs(UnmanagedType.Interface), In] ZaldelixSelectionSet SelectionSet);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020043)]
        void Import([MarshalAs(UnmanagedType.BStr), In] string FileName, [MarshalAs(UnmanagedType.Interface), Optional, In] ZaldelixPoint InsertionPoint, [In] double ScaleFactor = 1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020044)]
        void New();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020045)]
        void PrintDrawing([In] short nCopies = 1);
        [DispId(0x60020046), MethodImpl(MethodImplOptions.InternalCall)]
        void PrintPreview();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020047)]
        void Save();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020048)]
        void SaveAs([MarshalAs(UnmanagedType.BStr), In] string SaveFile, [In] ZcSaveAsType Version = ZcSaveAsType.zcNative);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020049)][return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixSelectionSet CopyObjects([MarshalAs(UnmanagedType.Interface), In] ZaldelixSelectionSet pSelectionset, [MarshalAs(UnmanagedType.IDispatch), Optional, In, IDispatchConstant] object pDispatch);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002004a)]
        void SendCommand([MarshalAs(UnmanagedType.BStr), In] string Command);
        [DispId(0x6002004b), MethodImpl(MethodImplOptions.InternalCall)]
        void WBlock([MarshalAs(UnmanagedType.BStr), In] string FileName, [MarshalAs(UnmanagedType.Interface), In] ZaldelixSelectionSet SelectionSet, [MarshalAs(UnmanagedType.Interface), In, Optional] ZaldelixPoint Origin);
        [DispId(0x6002004c), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)]
        object GetVariable([MarshalAs(UnmanagedType.BStr), In] string Name);
        [DispId(0x6002004d), MethodImpl(MethodImplOptions.InternalCall)]
        void SetVariable([MarshalAs(UnmanagedType.BStr), In] string Name, [MarshalAs(UnmanagedType.Struct), In] object Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002004e)][return: MarshalAs(UnmanagedType.Struct)]
        object GetLispVariable([MarshalAs(UnmanagedType.BStr), In] string Name);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002004f)]
        void SetLispVariable([MarshalAs(UnmanagedType.BStr), In] string Name, [MarshalAs(UnmanagedType.Struct), In] object Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020050)][return: MarshalAs(UnmanagedType.Struct)]
        object EvaluateLispExpression([In, MarshalAs(UnmanagedType.BStr)] string LispExpression);
        [DispId(0x60020051), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.IDispatch)]
        object HandleToObject([In, MarshalAs(UnmanagedType.BStr)] string Handle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020052)]
        void PurgeAll();
        [DispId(0x60020053), MethodImpl(MethodImplOptions.InternalCall)]
        void Regen([In] ZcWhichViewport Viewports = ZcWhichViewport.zcActiveViewport);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020054)]
        void LoadShapeFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        /// <summary>
        /// SelectionSets holds the drawing's named selection sets; Active tells whether this is the
        /// active drawing. Their DispIds and slots are not in these sources; they are declared last
        /// so the slots above keep their places.
        /// </summary>
        [DispId(0x60020010)]
        ZaldelixSelectionSets SelectionSets
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020010)][return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// Property and getter carry the same DispId, so late-bound and early-bound calls reach one
        /// member; COM interop marshals this bool as VARIANT_BOOL by default.
        /// </summary>
        [DispId(0x60020011)]
        bool Active
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020011)]
            get;
        }
    }
}
