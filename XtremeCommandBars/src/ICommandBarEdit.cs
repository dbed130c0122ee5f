/*
 * Declares the edit control's dispinterface. It has no members beyond the shared control set, so
 * through this interface an edit control is driven only by those calls, each bound by DispId over
 * IDispatch.
 */
namespace XtremeCommandBars
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport together with InterfaceIsIDispatch means two things: casting a COM object to this
    /// type asks the object for this Guid, and every member call goes through Invoke.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C0DE1860-7A03-46D9-B095-9FB1F825530D"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarEdit
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10)]
        void Delete();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        CommandBarControl Copy([In, MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Before);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15)]
        void SetFocus();
        /// <summary>
        /// Execute, like the other void members here, returns nothing, so no result of the command
        /// can be seen through this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x16)]
        void Execute();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x19)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
        /// <summary>
        /// Reset uses DispId 0x1b on every control interface in this namespace, so code written
        /// against any of them dispatches with the same id.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b)]
        void Reset();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x23)]
        CommandBarControl Clone([Optional, In, MarshalAs(UnmanagedType.Struct)] object Recursive);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)]
        void SetIconSize([In] int cx, [In] int cy);
    }
}
