/*
 * Declares the general control dispinterface: the shared action members plus the properties that
 * describe a control's command id, text, icon, style, visibility and attached popup bar.
 * Properties are bound through IDispatch by DispId, just as methods are, using ids 0x1f0 to 0x1f5.
 */
namespace XtremeCommandBars
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C0DE1860-9E07-4079-924A-4CB1C11FC700"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarControl
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10)]
        void Delete();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        CommandBarControl Copy([In, MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Before);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15)]
        void SetFocus();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x16)]
        void Execute();
        /// <summary>
        /// The bounds come back as four out parameters, not as a struct. For example, Left 10 and
        /// Right 60 give a width of 60 - 10 = 50.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x19)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b)]
        void Reset();
        /// <summary>
        /// Recursive is an optional VARIANT. The returned control comes back as an interface
        /// pointer held in a runtime callable wrapper.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x23)]
        CommandBarControl Clone([Optional, In, MarshalAs(UnmanagedType.Struct)] object Recursive);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)]
        void SetIconSize([In] int cx, [In] int cy);
        /// <summary>
        /// The command Id that Execute reports; the caller dispatches on it.
        /// </summary>
        [DispId(0x1f0)]
        int Id { get; }
        /// <summary>
        /// Caption crosses as a BSTR in both directions, so a .NET string is converted to a BSTR
        /// for the call.
        /// </summary>
        [DispId(0x1f1)]
        string Caption { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x1f2)]
        int IconId { get; set; }
        /// <summary>
        /// Style is typed as the XTPButtonStyle enum and is sent to the native side as its numeric
        /// value.
        /// </summary>
        [DispId(0x1f3)]
        XTPButtonStyle Style { get; set; }
        [DispId(0x1f4)]
        bool Visible { get; set; }
        /// <summary>
        /// The bar that a popup control opens, such as the system button's menu or backstage view.
        /// </summary>
        [DispId(0x1f5)]
        CommandBar CommandBar { [return: MarshalAs(UnmanagedType.Interface)] get; [param: MarshalAs(UnmanagedType.Interface)] set; }
    }
}
