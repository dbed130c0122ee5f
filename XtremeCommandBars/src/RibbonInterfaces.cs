/*
 * Declares late-bound COM interfaces for a ribbon with tabs, groups and controls, a backstage
 * view, a status bar with panes and a few settings objects, plus two enums that cross as ints.
 * Each member is reached through IDispatch by its DispId, so that number, not the member's place,
 * decides what the control runs. Objects are reached downward: InsertTab gives a tab, its Groups
 * gives AddGroup, a group's Add gives a control, and a backstage view gives tabs and commands.
 */
namespace XtremeCommandBars
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// A command bar: the ribbon, a popup or the backstage view. Controls lists its controls.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("00497842-104C-49C4-A809-41DA96B1FE4C"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface CommandBar
    {
        /// <summary>
        /// Get-only: the interface has no setter, so a bar's control collection can be read but
        /// never replaced.
        /// </summary>
        [DispId(0x60)]
        CommandBarControls Controls { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [Guid("803EF619-E28B-4240-88D2-0F21E9EB5F84"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface CommandBarControls : ICommandBarControls
    {
    }

    [Guid("D29F4995-7A81-44F5-B0F5-5AA5B2F4F360"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface CommandBarControl : ICommandBarControl
    {
    }

    /// <summary>
    /// A cast from a control to this type queries for this IID, so it throws InvalidCastException
    /// on an object that does not implement it.
    /// </summary>
    [Guid("0FB4940D-DF76-4B95-8BE9-512FC9BD891D"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface CommandBarPopup : CommandBarControl
    {
    }

    /// <summary>
    /// The ribbon bar. Tabs are inserted by position, so the last one inserted at 0 comes first.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("666D79D6-7CA4-41A5-AC63-DE40BA757584"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface RibbonBar : CommandBar
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x1f5)]
        CommandBarPopup AddSystemButton();
        /// <summary>
        /// Caption crosses as a BSTR and the tab comes back at once, so its Visible, Selected and
        /// Groups can be set on the answer.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x1f6)]
        RibbonTab InsertTab(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption);
        [DispId(0x1f7)]
        void EnableFrameTheme();
        [DispId(0x1f8)]
        CommandBarControl ControlQuickAccess { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Read and written through the one DispId; in a dispatch call the bool crosses as a
        /// VARIANT_BOOL.
        /// </summary>
        [DispId(0x1f9)]
        bool ShowQuickAccess { get; set; }
    }

    /// <summary>
    /// No CoClass attribute is given, so a RibbonTab cannot be created with new; among these
    /// declarations only RibbonBar.InsertTab answers one.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("F1A1EFFA-5228-49C9-B9E0-34EA7892498C"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface RibbonTab
    {
        [DispId(0x1fa)]
        bool Visible { get; set; }
        [DispId(0x1fb)]
        bool Selected { get; set; }
        [DispId(0x1fc)]
        RibbonGroups Groups { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("DEDCE67C-0754-4FD4-BFCA-A7D37C82495E"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface RibbonGroups
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x1fd)]
        RibbonGroup AddGroup([MarshalAs(UnmanagedType.BStr)] string Caption, int Id);
    }

    /// <summary>
    /// A group of a ribbon tab. Add takes the same arguments as ICommandBarControls.Add.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("5FD706A4-4855-443E-B820-C1FD7630D0A8"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface RibbonGroup
    {
        /// <summary>
        /// Before and Temporary are optional VARIANTs: when a C# caller leaves one out,
        /// Type.Missing is sent, which the control receives as a missing argument rather than as
        /// null or 0.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(2)]
        CommandBarControl Add([In] XTPControlType Type, [In] int Id, [MarshalAs(UnmanagedType.BStr), In] string Caption, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Before, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Temporary);
    }

    /// <summary>
    /// The backstage view that the system button opens. AddTab hosts a window by its handle.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("0BAA64C6-506D-43CC-BC99-18ED52917DD2"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface RibbonBackstageView : CommandBar
    {
        /// <summary>
        /// Handle is an OLE_HANDLE passed as a 32-bit int; the tab comes back as a
        /// RibbonBackstageTab so DefaultItem can be set on it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x201)]
        RibbonBackstageTab AddTab(int Id, [MarshalAs(UnmanagedType.BStr)] string Caption, [ComAliasName("stdole.OLE_HANDLE")] int Handle);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x202)]
        CommandBarControl AddCommand(int Id, [MarshalAs(UnmanagedType.BStr)] string Caption);
        /// <summary>
        /// The theme goes as the enum's underlying int, so an int cast to XTPVisualTheme that the
        /// enum does not name is passed on unchanged.
        /// </summary>
        [DispId(0x203)]
        void SetTheme(XTPVisualTheme Theme);
    }

    [Guid("57554FF8-DA6C-46B8-89FB-6F9CBF3B1B16"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface RibbonBackstageTab : CommandBarControl
    {
        [DispId(0x204)]
        bool DefaultItem { get; set; }
    }

    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4270C30D-234C-40F9-ACFC-42BEDF0678A6"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface StatusBar
    {
        [DispId(0x205)]
        bool Visible { get; set; }
        /// <summary>
        /// Only an id is given here; text, alignment, icon and width are set afterwards on the
        /// StatusBarPane answered.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x206)]
        StatusBarPane AddPane(int Id);
        [DispId(0x207)]
        void SetAllCaps(bool AllCaps);
    }

    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("FB1E8205-B0AC-4879-9436-22AEA5ECA1EE"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface StatusBarPane
    {
        [DispId(0x208)]
        bool Visible { get; set; }
        [DispId(0x209)]
        string Text { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x20a)]
        XTPTextAlignment Alignment { get; set; }
        [DispId(0x20b)]
        int IconIndex { get; set; }
        [DispId(0x20c)]
        int Width { get; set; }
    }

    /// <summary>
    /// The resource images of the global settings: a theme's ini file inside a resource DLL.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("16B3BB33-BBFB-40CE-8161-84EE381D695A"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ResourceImages
    {
        /// <summary>
        /// Both strings go as BSTRs and nothing is answered, so a load that fails can only show up
        /// as an exception from the dispatch call.
        /// </summary>
        [DispId(0x20d)]
        void LoadFromFile([MarshalAs(UnmanagedType.BStr)] string Path, [MarshalAs(UnmanagedType.BStr)] string IniFileName);
    }

    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C545D65A-DBC7-41D6-B0B1-0682DDAD084A"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface CommandBarsOptions
    {
        [DispId(0x20e)]
        void SetDPIScallingOptions(bool ScaleIcons, bool ScaleFonts);
    }

    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("3E02376D-F61F-475E-9901-86162FF77222"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface PaintManager
    {
        [DispId(0x20f)]
        void RefreshMetrics();
    }

    /// <summary>
    /// The icons of an image manager, handed from one control to another.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("2A06A079-DBDF-467B-8806-69297E1091B1"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ImageManagerIcons
    {
    }

    /// <summary>
    /// Values cross as ints, so each named value must equal the number the control uses; only one
    /// theme is named here.
    /// </summary>
    [Guid("8436B6E5-C4E4-4183-982F-FF113C5BC132")]
    public enum XTPVisualTheme
    {
        xtpThemeVisualStudio2015 = 16,
    }

    [Guid("75E2BDCE-4766-4849-A63A-E056FE8EEE2C")]
    public enum XTPTextAlignment
    {
        xtpAlignLeft = 0,
    }
}
