/*
 * Declares late-bound COM interfaces for a tab tool bar, a tab workspace and a tool tip context.
 * Each is paired with a CoClass interface, and the first two also with an empty event interface; a
 * tab item type and three enums complete the set. Calls go through IDispatch by the DispId on each
 * member, so the order of declarations does not matter but each number must match the control.
 * Tabs pass between calls as TabControlItem: InsertCategory, Item, HitTest and FindItem answer
 * one, while FindGroup, CreateGroup and MoveToGroup take one back.
 */
namespace XtremeCommandBars
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface of the tab tool bar. It holds the members that TabToolBarClass already
    /// declares, with the same DispIds.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("01658FB3-5361-420B-B81B-3D4F1D1214CE"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITabToolBar : IEnumerable
    {
        /// <summary>
        /// XTPToolBarFlags names no values here, so flags are passed by casting an int to it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        void EnableDocking(XTPToolBarFlags dwFlags);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
        void Delete();
        /// <summary>
        /// The four edges come back through out parameters, passed by reference in the dispatch
        /// call, in Left, Top, Right, Bottom order.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(17)]
        void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
        /// <summary>
        /// Takes cx then cy as two ints; GetIconWidth and GetIconHeight below each answer a single
        /// int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        void SetIconSize([In] int cx, [In] int cy);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(43)]
        int GetIconWidth();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(44)]
        int GetIconHeight();
        /// <summary>
        /// All four arguments are optional VARIANTs; one left out in C# goes as Type.Missing, so
        /// the control can tell it apart from a value such as 0 or false.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
        CommandBarControl FindControl([Optional, In, MarshalAs(UnmanagedType.Struct)] object Type, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Id, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Visible, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Recursive);
        /// <summary>
        /// Takes the flags to add first and those to remove second, the opposite order from
        /// ModifyStyle.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(18)]
        void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);
        /// <summary>
        /// Styles to remove come first and styles to add second, so arguments written in SetFlags
        /// order would invert the change.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(16)]
        void ModifyStyle(XTPCommandBarStyle Remove, XTPCommandBarStyle Add);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(31)]
        void RedrawBar();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(32)]
        void RecalcLayout();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(35)]
        void Reset();
        /// <summary>
        /// Index is an int position and Category a BSTR; the new category comes back as a
        /// TabControlItem.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
        TabControlItem InsertCategory(int Index, [MarshalAs(UnmanagedType.BStr)] string Category);
        /// <summary>
        /// Takes the category's Index, not the TabControlItem that InsertCategory answered.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(102)]
        void RemoveCategory(int Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(105)]
        void UpdateTabs();
    }

    /// <summary>
    /// With CoClass, C# code can write new TabToolBar(), which creates TabToolBarClass; the
    /// interface adds nothing to ITabToolBar.
    /// </summary>
    [Guid("518A6163-C46C-4907-B16B-ACABB9664662"), ComImport, CoClass(typeof(TabToolBarClass))]
    public interface TabToolBar : ITabToolBar
    {
    }

    /// <summary>
    /// Event interface of the tab tool bar; the class raises no event that this set declares.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface ITabToolBarEvents_Event
    {
    }

    /// <summary>
    /// Dispatch interface of the tab workspace, with the members that TabWorkspaceClass declares.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("F80B4B77-ACAB-48E3-AFEB-CC691E72390D"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITabWorkspace : IEnumerable
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        void EnableGroups();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        void Refresh();
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member, so a late-bound caller indexing the
        /// workspace reaches Item.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        TabControlItem Item(int Index);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        TabControlItem HitTest(int x, int y);
        /// <summary>
        /// XTPWorkspaceCommand names no values here, so both this call and
        /// IsWorkspaceCommandEnabled take an int cast to the enum.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
        void DoWorkspaceCommand(XTPWorkspaceCommand Id);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(12)]
        bool IsWorkspaceCommandEnabled(XTPWorkspaceCommand Id);
        /// <summary>
        /// hWnd is an OLE_HANDLE declared as a 32-bit int, so a window handle is passed as an int.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(21)]
        TabControlItem FindItem([ComAliasName("stdole.OLE_HANDLE")] int hWnd);
        /// <summary>
        /// FindGroup answers an int, the same type MoveToGroup takes as Group.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(22)]
        int FindGroup([MarshalAs(UnmanagedType.Interface)] TabControlItem pItem);
        /// <summary>
        /// Answers nothing, so the only call here that gives back a group number afterwards is
        /// FindGroup.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(23)]
        void CreateGroup([MarshalAs(UnmanagedType.Interface)] TabControlItem Item, bool Horiz);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(24)]
        void MoveToGroup([MarshalAs(UnmanagedType.Interface)] TabControlItem Item, int Group);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(31)]
        void ShowNewWindowTab(bool Show, int Command);
    }

    /// <summary>
    /// As with TabToolBar, CoClass makes new TabWorkspace() create TabWorkspaceClass.
    /// </summary>
    [Guid("8F9609D4-5435-4977-BDD6-E5AB8B37AFCB"), ComImport, CoClass(typeof(TabWorkspaceClass))]
    public interface TabWorkspace : ITabWorkspace
    {
    }

    /// <summary>
    /// Event interface of the tab workspace; the class raises no event that this set declares.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface ITabWorkspaceEvents_Event
    {
    }

    /// <summary>
    /// Dispatch interface of the tool tip context, with the members that ToolTipContextClass
    /// declares.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("6B7CD24D-3C12-48EE-98E7-F304E8D2BEA6"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IToolTipContext
    {
        /// <summary>
        /// The bool parameter has the same name as the method; IconTitle is an XTPToolTipIcon,
        /// which names no values here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        void ShowTitleAndDescription(bool ShowTitleAndDescription, XTPToolTipIcon IconTitle);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        bool IsBalloonStyleSupported();
        /// <summary>
        /// Four ints in Left, Top, Right, Bottom order, the same order that
        /// ITabToolBar.GetWindowRect answers its edges in.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        void SetMargin(int Left, int Top, int Right, int Bottom);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        void ShowImage(bool ShowImage, int ImageBase);
    }

    /// <summary>
    /// CoClass makes new ToolTipContext() create ToolTipContextClass.
    /// </summary>
    [Guid("9B11D419-511C-434F-8B04-D19E57AFA118"), ComImport, CoClass(typeof(ToolTipContextClass))]
    public interface ToolTipContext : IToolTipContext
    {
    }

    /// <summary>
    /// One tab of a tab tool bar or workspace; the files only pass it along.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("45278AB8-4C40-4090-B3C7-F982C065190F"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface TabControlItem
    {
    }

    /// <summary>
    /// An enum with no members still holds any int value, and its default is 0.
    /// </summary>
    [Guid("E24A814C-2B67-440B-99E9-6F3B1C3C78C3")]
    public enum XTPToolBarFlags
    {
    }

    [Guid("2259A2B4-A3B5-45A6-88FE-AA39CA6F5087")]
    public enum XTPWorkspaceCommand
    {
    }

    [Guid("DBC39470-2C6F-4ADD-911F-319B43CC789E")]
    public enum XTPToolTipIcon
    {
    }
}
