/*
 * Declares a combo-box control's COM dispinterface: the shared control members under the same
 * DispIds as the other control interfaces, followed by members that manage the item list. AddItem,
 * FindItem, RemoveItem and Clear work on the items, and an integer per item is read and written
 * through the ItemData accessor pair, keyed by an index. Each call goes through IDispatch by
 * DispId.
 */
namespace XtremeCommandBars
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C0DE1860-1A6F-478C-8C8D-38C067A2BC1F"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarComboBox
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
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x19)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b)]
        void Reset();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x23)]
        CommandBarControl Clone([Optional, In, MarshalAs(UnmanagedType.Struct)] object Recursive);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)]
        void SetIconSize([In] int cx, [In] int cy);
        /// <summary>
        /// Text crosses as a BSTR. Index is an optional VARIANT, so leaving it out sends a
        /// missing-parameter marker instead of a number.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x33)]
        void AddItem([MarshalAs(UnmanagedType.BStr), In] string Text, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x38)]
        void Clear();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3a)]
        void RemoveItem(int nIndex);
        /// <summary>
        /// The result is a 32-bit integer returned by value from the dispatch call. The native
        /// control decides what it holds when Text is not found.
        /// </summary>
        [return: MarshalAs(UnmanagedType.I4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3d)]
        int FindItem([MarshalAs(UnmanagedType.BStr)] string Text);
        /// <summary>
        /// get_ItemData and set_ItemData share DispId 0x3e and are marked SpecialName because
        /// together they form one indexed property. The runtime sends a property get for the first
        /// and a property put for the second, with Index as the argument and p1 as the new value.
        /// </summary>
        [return: MarshalAs(UnmanagedType.I4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x3e)]
        int get_ItemData(int Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x3e)]
        void set_ItemData(int Index, int p1);
    }
}
