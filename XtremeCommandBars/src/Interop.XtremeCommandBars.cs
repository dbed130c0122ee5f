/*
 * Declares the managed view of a COM component's tab toolbar, tab workspace and tooltip context
 * classes, along with the enumerations whose integer values cross the COM boundary as arguments.
 * Each class is marked ComImport with a fixed GUID, so constructing it asks COM to create that
 * coclass. Every method is an extern with no managed body, and the runtime forwards each call to
 * the COM object through the interfaces the class lists. The DispId on each member is the number a
 * late-bound IDispatch caller uses to reach it. The toolbar and workspace also name an event
 * source interface, and their GetEnumerator lets foreach walk the object's items. Enum values
 * travel as plain integers, so the component sees their numbers, not their names.
 */
namespace XtremeCommandBars
{

    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-37BA-4711-934F-C9612B6E00E5")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("XtremeCommandBars.ITabToolBarEvents\0\0")]
    public partial class TabToolBarClass : ITabToolBar, TabToolBar, ITabToolBarEvents_Event, System.Collections.IEnumerable
    {
        /// <summary>
        /// The flags reach the component as their integer value. XTPToolBarFlags is declared
        /// elsewhere, so check its members there before combining them. DispId 8 must match the
        /// type library entry, because late-bound callers find the member by that number and not by
        /// its C# name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void EnableDocking(XTPToolBarFlags dwFlags);

        /// <summary>
        /// The call goes straight to the component with no managed checks. Nothing in this class
        /// stops later calls on the same wrapper afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Delete();

        /// <summary>
        /// The rectangle comes back through four out parameters rather than a struct, so the caller
        /// needs four locals, e.g. GetWindowRect(out l, out t, out r, out b). Width is r - l and
        /// height is b - t; with Left 10 and Right 130 the width is 120.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetWindowRect(
            out int Left,
            out int Top,
            out int Right,
            out int Bottom);

        /// <summary>
        /// Both sizes are marked In only, so nothing is copied back. GetIconWidth and GetIconHeight
        /// read the two values separately, so after SetIconSize(24, 16) a caller compares each one
        /// against what the component now holds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetIconSize(
            [System.Runtime.InteropServices.InAttribute()] int cx,
            [System.Runtime.InteropServices.InAttribute()] int cy);

        /// <summary>
        /// This call and GetIconHeight are independent round trips to the component. Reading both
        /// takes two dispatches, and nothing ties the two results to one snapshot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetIconWidth();

        /// <summary>
        /// This is the height counterpart of GetIconWidth, with DispId 44 next to the width's 43.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetIconHeight();

        /// <summary>
        /// All four search criteria are object parameters marshaled as VARIANT
        /// (UnmanagedType.Struct) and marked optional. The result is an interface pointer wrapped
        /// as CommandBarControl, and a null pointer from the component arrives as null, so check
        /// the result before using it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern CommandBarControl FindControl(
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Type,
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Id,
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Visible,
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Recursive);

        /// <summary>
        /// The flags to add come first and the flags to remove second, which is the reverse of
        /// ModifyStyle below. A call copied from one method to the other must have its arguments
        /// swapped. XTPMenuBarFlags values can be OR-ed, e.g. xtpFlagHideMinimizeBox |
        /// xtpFlagHideMaximizeBox is 256 | 512 = 768.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);

        /// <summary>
        /// Remove comes before Add here. XTPCommandBarStyle defines only XTP_CBRS_GRIPPER (4194304,
        /// the single bit 0x400000), so ModifyStyle(XTPCommandBarStyle.XTP_CBRS_GRIPPER, 0) passes
        /// that bit as the removal and zero as the addition.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ModifyStyle(XTPCommandBarStyle Remove, XTPCommandBarStyle Add);

        /// <summary>
        /// This method takes no arguments and returns nothing. It is a separate member from
        /// RecalcLayout (DispId 32), so calling one does not invoke the other on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RedrawBar();

        [System.Runtime.InteropServices.DispIdAttribute(32)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RecalcLayout();

        /// <summary>
        /// No state is saved in this wrapper before the call, so the managed side has nothing to
        /// restore from afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Reset();

        /// <summary>
        /// Category is marshaled as a BSTR, so the C# string is copied into a COM string for the
        /// call. Index is passed as given, with no managed range check. The new tab comes back as a
        /// TabControlItem interface, and RemoveCategory takes the same kind of int index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern TabControlItem InsertCategory(
            int Index, 
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Category);

        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM, the member COM uses to expose a collection's
        /// enumerator. EnumeratorToEnumVariantMarshaler turns the IEnumVARIANT from the component
        /// into a System.Collections.IEnumerator, and together with IEnumerable on the class this
        /// lets foreach run over the toolbar. Items arrive as object and need casting. FRestricted
        /// hides the member from late-bound browsing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, C" +
            "ustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50" +
            "a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// The index passes unchecked to the component, so an index that no longer exists is
        /// handled or rejected there, not here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RemoveCategory(int Index);

        /// <summary>
        /// This call takes no arguments. It is a dispatch separate from RedrawBar and RecalcLayout,
        /// and its DispId 105 sits in the same 100s range as the category members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void UpdateTabs();
    }

    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-C1B2-4583-B022-37367FE0CF90")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("XtremeCommandBars.ITabWorkspaceEvents\0\0")]
    public partial class TabWorkspaceClass : ITabWorkspace, TabWorkspace, ITabWorkspaceEvents_Event, System.Collections.IEnumerable
    {
        /// <summary>
        /// TabWorkspaceClass is its own coclass, with its own GUID and the event interface
        /// ITabWorkspaceEvents. Its DispIds are numbered independently of TabToolBarClass, so equal
        /// numbers in the two classes refer to different members. CreateGroup, MoveToGroup and
        /// FindGroup below all work with groups.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void EnableGroups();

        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Refresh();

        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member, so a late-bound caller can index the
        /// workspace directly, while C# must call Item explicitly. A null interface pointer from
        /// the component arrives as null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern TabControlItem Item(int Index);

        /// <summary>
        /// This is the same DISPID_NEWENUM enumerator as on the toolbar, giving foreach over the
        /// workspace. Each element is an object that must be cast to the expected interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, C" +
            "ustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50" +
            "a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Returns the TabControlItem at the point (x, y) as an interface. Check the result for
        /// null before use, since an interface return may be a null pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern TabControlItem HitTest(int x, int y);

        /// <summary>
        /// Takes the same XTPWorkspaceCommand id as IsWorkspaceCommandEnabled, so a caller can
        /// query with that value before issuing the command. This wrapper does not run that check
        /// itself.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DoWorkspaceCommand(XTPWorkspaceCommand Id);

        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool IsWorkspaceCommandEnabled(XTPWorkspaceCommand Id);

        /// <summary>
        /// The window handle travels as a 32-bit int, tagged stdole.OLE_HANDLE in the type library.
        /// An IntPtr handle needs an explicit cast to int before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern TabControlItem FindItem([System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")] int hWnd);

        /// <summary>
        /// Returns an int group number for an item. MoveToGroup takes an int Group of the same
        /// form, so a result from this method can be passed there.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int FindGroup([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TabControlItem pItem);

        /// <summary>
        /// The bool Horiz has no managed default, so every caller must state the orientation
        /// explicitly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void CreateGroup(
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TabControlItem Item, 
            bool Horiz);

        /// <summary>
        /// Group is a plain int with no managed range check before it reaches the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void MoveToGroup(
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TabControlItem Item, 
            int Group);

        /// <summary>
        /// Command is a plain int passed as is. It is not typed as XTPCommandBarsSpecialCommands or
        /// as XTPWorkspaceCommand, so any int compiles here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ShowNewWindowTab(bool Show, int Command);
    }

    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-8C00-4F05-AF87-9F05BCB55475")]
    public partial class ToolTipContextClass : IToolTipContext, ToolTipContext
    {
        /// <summary>
        /// ToolTipContextClass has no ComSourceInterfaces attribute and does not implement
        /// IEnumerable, so this class exposes no .NET events and cannot be used with foreach.
        /// XTPToolTipIcon is declared elsewhere and reaches the component as its number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ShowTitleAndDescription(bool ShowTitleAndDescription, XTPToolTipIcon IconTitle);

        /// <summary>
        /// Takes no arguments and returns the component's answer as a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool IsBalloonStyleSupported();

        /// <summary>
        /// The four ints are in left, top, right, bottom order, the same order GetWindowRect uses
        /// for its out values. For example, SetMargin(4, 2, 4, 2) passes 4 for both sides and 2 for
        /// top and bottom.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetMargin(int Left, int Top, int Right, int Bottom);

        /// <summary>
        /// ImageBase is a plain int passed unchanged alongside the bool, and its meaning is set by
        /// the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ShowImage(bool ShowImage, int ImageBase);
    }

    /// <summary>
    /// The GuidAttribute ties this enum to its type library entry. Values 0 to 5 are contiguous, so
    /// xtpAnimateFade and (XTPAnimationType)4 are the same argument to the component.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-7080-4CEF-A435-2A54421BD592")]
    public enum XTPAnimationType
    {
        xtpAnimateWindowsDefault = 0,
        xtpAnimateRandom = 1,
        xtpAnimateUnfold = 2,
        xtpAnimateSlide = 3,
        xtpAnimateFade = 4,
        xtpAnimateNone = 5,
    }

    /// <summary>
    /// XTPNone is 0, so a field of this type that was never assigned holds XTPNone. The other
    /// values run contiguously from 1 to 14.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-9B81-4BD7-A10A-78835F63F82E")]
    public enum XTPBackImage
    {
        XTPNone = 0,
        XTPCalligraphy = 1,
        XTPCirclesAndStripes = 2,
        XTPCircuit = 3,
        XTPClouds = 4,
        XTPDoodleCircles = 5,
        XTPDoodleDiamonds = 6,
        XTPGeometry = 7,
        XTPLunchBox = 8,
        XTPSchoolSupplies = 9,
        XTPSpring = 10,
        XTPStars = 11,
        XTPStraws = 12,
        XTPTreeRings = 13,
        XTPUnderWater = 14,
    }

    /// <summary>
    /// xtpAppearanceOffice2013 and xtpAppearanceOffice2016 both equal 12, so they are the same
    /// value. A switch cannot list both as cases, because duplicate case labels do not compile, and
    /// ToString on 12 may print either name.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-4AD6-55E6-AC91-854969926E70")]
    public enum XTPBackstageButtonControlAppearanceStyle
    {
        xtpAppearanceStandard = 0,
        xtpAppearanceFlat = 1,
        xtpAppearanceUltraFlat = 2,
        xtpAppearanceOffice2000 = 3,
        xtpAppearanceOfficeXP = 4,
        xtpAppearanceOffice2003 = 5,
        xtpAppearanceOffice2007 = 6,
        xtpAppearanceResource = 7,
        xtpAppearanceNativeWinXP = 8,
        xtpAppearanceVisualStudio2005 = 9,
        xtpAppearanceVisualStudio2008 = 10,
        xtpAppearanceVisualStudio2010 = 11,
        xtpAppearanceOffice2013 = 12,
        xtpAppearanceOffice2016 = 12,
        xtpAppearanceVisualStudio2012 = 13,
        xtpAppearanceVisualStudio2012Light = 14,
        xtpAppearanceVisualStudio2012Dark = 15,
        xtpAppearanceVisualStudio2015 = 16,
    }

    /// <summary>
    /// This enum has four names over three values: 12 is shared by Office2013 and Office2016, and
    /// 16 matches the number of the button style's VisualStudio2015. Numbers such as 0 are still
    /// legal casts but have no name here.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-5DA5-44E6-BB90-854969926E69")]
    public enum XTPBackstageSeparatorControlAppearanceStyle
    {
        xtpSeparatorAppearanceResource = 6,
        xtpSeparatorAppearanceOffice2013 = 12,
        xtpSeparatorAppearanceOffice2016 = 12,
        xtpSeparatorAppearanceVisualStudio2015 = 16,
    }

    /// <summary>
    /// Value 7 has no name, so positions run 0 to 6 and then 8. Code that walks all positions
    /// should use Enum.GetValues rather than counting up from 0.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-DA87-4DA7-A689-BC275ADC24DA")]
    public enum XTPBarPosition
    {
        xtpBarTop = 0,
        xtpBarBottom = 1,
        xtpBarLeft = 2,
        xtpBarRight = 3,
        xtpBarFloating = 4,
        xtpBarPopup = 5,
        xtpBarListBox = 6,
        xtpBarComboBoxGalleryPopup = 8,
    }

    /// <summary>
    /// xtpBarTextAuto is 0 and is therefore the value of any unassigned field of this type.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-64C7-4904-B4EC-A93EE72964EE")]
    public enum XTPBarTextOrientation
    {
        xtpBarTextAuto = 0,
        xtpBarTextVertical = 1,
        xtpBarTextHorizontal = 2,
    }

    /// <summary>
    /// Values run 0 to 3 with no gaps, and the menu bar type is the 0 default.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-60B9-472F-8ED0-50225CDF88BB")]
    public enum XTPBarType
    {
        xtpBarTypeMenuBar = 0,
        xtpBarTypeNormal = 1,
        xtpBarTypePopup = 2,
        xtpBarTypeRibbon = 3,
    }

    /// <summary>
    /// xtpButtonAutomatic is 0, so it is the default of an unassigned field.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-C465-4EF4-8A30-328AD88EBE46")]
    public enum XTPButtonStyle
    {
        xtpButtonAutomatic = 0,
        xtpButtonCaption = 1,
        xtpButtonIcon = 2,
        xtpButtonIconAndCaption = 3,
        xtpButtonIconAndCaptionBelow = 4,
        xtpButtonCaptionAndDescription = 5,
    }

    /// <summary>
    /// The numbers 25, 29 and 53 have no name, and no member equals 0. XPCOLOR_ICONSHADDOW (34) and
    /// XPCOLOR_GRAYTEXT (35) are declared after 36 and 37, but Enum.GetValues sorts by number, so
    /// iteration yields 33, 34, 35, 36 in that order.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-0E11-4AE3-AD8D-AD6D22403E31")]
    public enum XTPColorManagerColor
    {
        STDCOLOR_BACKGROUND = 1,
        STDCOLOR_ACTIVECAPTION = 2,
        STDCOLOR_INACTIVECAPTION = 3,
        STDCOLOR_MENU = 4,
        STDCOLOR_WINDOW = 5,
        STDCOLOR_WINDOWFRAME = 6,
        STDCOLOR_MENUTEXT = 7,
        STDCOLOR_WINDOWTEXT = 8,
        STDCOLOR_CAPTIONTEXT = 9,
        STDCOLOR_ACTIVEBORDER = 10,
        STDCOLOR_INACTIVEBORDER = 11,
        STDCOLOR_APPWORKSPACE = 12,
        STDCOLOR_HIGHLIGHT = 13,
        STDCOLOR_HIGHLIGHTTEXT = 14,
        STDCOLOR_BTNFACE = 15,
        STDCOLOR_BTNSHADOW = 16,
        STDCOLOR_GRAYTEXT = 17,
        STDCOLOR_BTNTEXT = 18,
        STDCOLOR_INACTIVECAPTIONTEXT = 19,
        STDCOLOR_BTNHIGHLIGHT = 20,
        STDCOLOR_3DDKSHADOW = 21,
        STDCOLOR_3DLIGHT = 22,
        STDCOLOR_INFOTEXT = 23,
        STDCOLOR_INFOBK = 24,
        STDCOLOR_HOTLIGHT = 26,
        STDCOLOR_GRADIENTACTIVECAPTION = 27,
        STDCOLOR_GRADIENTINACTIVECAPTION = 28,
        XPCOLOR_TOOLBAR_FACE = 30,
        XPCOLOR_HIGHLIGHT = 31,
        XPCOLOR_HIGHLIGHT_BORDER = 32,
        XPCOLOR_HIGHLIGHT_PUSHED = 33,
        XPCOLOR_HIGHLIGHT_CHECKED = 36,
        XPCOLOR_HIGHLIGHT_CHECKED_BORDER = 37,
        XPCOLOR_ICONSHADDOW = 34,
        XPCOLOR_GRAYTEXT = 35,
        XPCOLOR_TOOLBAR_GRIPPER = 38,
        XPCOLOR_SEPARATOR = 39,
        XPCOLOR_DISABLED = 40,
        XPCOLOR_MENUBAR_FACE = 41,
        XPCOLOR_MENUBAR_EXPANDED = 42,
        XPCOLOR_MENUBAR_BORDER = 43,
        XPCOLOR_MENUBAR_TEXT = 44,
        XPCOLOR_HIGHLIGHT_TEXT = 45,
        XPCOLOR_TOOLBAR_TEXT = 46,
        XPCOLOR_PUSHED_TEXT = 47,
        XPCOLOR_TAB_INACTIVE_BACK = 48,
        XPCOLOR_TAB_INACTIVE_TEXT = 49,
        XPCOLOR_HIGHLIGHT_PUSHED_BORDER = 50,
        XPCOLOR_3DFACE = 51,
        XPCOLOR_3DSHADOW = 52,
        XPCOLOR_FRAME = 54,
        XPCOLOR_SPLITTER_FACE = 55,
        XPCOLOR_LABEL = 56,
        XPCOLOR_STATICFRAME = 57,
        XTP_COLOR_GRIPPER_ACTIVE_VS2005 = 58,
        XTP_COLOR_MENUBAR_GRADIENT_VS2005 = 59,
        XTP_COLOR_3DFACE_SHADOW_VS2013 = 60,
    }

    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-F635-46F2-8DDF-8A57EDB13A95")]
    public enum XTPComboStyle
    {
        xtpComboNormal = 0,
        xtpComboLabel = 1,
    }

    /// <summary>
    /// Alignment takes 0, 1 or 2, while 16 and 32 are single bits, so one alignment can be OR-ed
    /// with them. For example, xtpEditStyleCenter | xtpEditStylePassword is 33. Two alignments do
    /// not combine this way: Center | Right is 3, which matches no member.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-61F1-4EA0-BB7E-60C0AC4A9BCC")]
    public enum XTPCommandBarEditStyle
    {
        xtpEditStyleLeft = 0,
        xtpEditStyleCenter = 1,
        xtpEditStyleRight = 2,
        xtpEditStyleLowerCase = 16,
        xtpEditStylePassword = 32,
    }

    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-98A5-4403-98ED-1A224CBEAF22")]
    public enum XTPCommandBarStyle
    {
        /// <summary>
        /// 4194304 is 0x400000, a single bit, and is the value ModifyStyle receives for its Remove
        /// or Add argument.
        /// </summary>
        XTP_CBRS_GRIPPER = 4194304,
    }

    /// <summary>
    /// The ids are not in numeric order; XTP_ID_FILE_MRU (35003) is declared after
    /// XTP_ID_TOOLBARLIST (59392). Comparisons depend only on the numbers, not on declaration
    /// order.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-9F1F-4BA8-8943-8AC219C9E80F")]
    public enum XTPCommandBarsSpecialCommands
    {
        XTP_ID_RIBBONCONTROLTAB = 9604,
        XTP_ID_RIBBONCUSTOMIZE = 9607,
        XTP_ID_CUSTOMIZE_ADDORREMOVE = 9122,
        XTP_ID_CUSTOMIZE_RESET = 9123,
        XTP_ID_TOOLBAR_EXPAND = 9148,
        XTP_ID_TOOLBAR_HIDE = 9149,
        XTP_ID_WORKSPACE_CANCEL = 9159,
        XTP_ID_WINDOWLIST = 35000,
        XTP_ID_CUSTOMIZE = 35001,
        XTP_ID_WORKSPACE_ACTIONS = 35002,
        XTP_ID_TOOLBARLIST = 59392,
        XTP_ID_FILE_MRU = 35003,
    }

    public enum XTPControlCustomVerticalOptions
    {
        xtpVerticalHide = 0,
        xtpVerticalShow = 1,
        xtpVerticalButton = 2,
    }

    /// <summary>
    /// Each member is a distinct power of two from 1 to 256, so members combine with |. For
    /// example, xtpFlagRightAlign | xtpFlagNoMovable is 17, and one flag is tested with (flags
    /// &amp; xtpFlagWrapRow) != 0. The enum has no FlagsAttribute, so ToString of 17 prints 17
    /// instead of names.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-7C30-460F-9E06-929147FF52BD")]
    public enum XTPControlFlags
    {
        xtpFlagRightAlign = 1,
        xtpFlagSkipFocus = 2,
        xtpFlagLeftPopup = 4,
        xtpFlagManualUpdate = 8,
        xtpFlagNoMovable = 16,
        xtpFlagControlStretched = 32,
        xtpFlagShowPopupBarTip = 64,
        xtpFlagWrapRow = 128,
        xtpFlagRibbonTabBackground = 256,
    }

    /// <summary>
    /// xtpNoHide is 0, with every bit clear, and bits 1 to 128 combine. A value equals xtpNoHide
    /// only when all bits are clear. For example, xtpHideWrap | xtpHideScroll is 10, and clearing
    /// xtpHideWrap leaves 8, which is still non-zero.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-23E1-438A-A69D-39188D72E447")]
    public enum XTPControlHideFlags
    {
        xtpNoHide = 0,
        xtpHideGeneric = 1,
        xtpHideWrap = 2,
        xtpHideDockingPosition = 4,
        xtpHideScroll = 8,
        xtpHideCustomize = 16,
        xtpHideExpand = 32,
        xtpHideDocTemplate = 64,
        xtpHideRibbonTab = 128,
    }

    /// <summary>
    /// These are exact codes, not bits, and are not grouped by number: the XTP_CBN codes are 3 to
    /// 8, the edit focus and change codes are 256, 512 and 768, and the spin, gallery and tab codes
    /// lie between 4104 and 4352. Compare them with ==, because 256 | 512 equals 768
    /// (XTP_EN_CHANGE), so a test with &amp; would confuse them.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-B517-400F-AFE9-930DAD63776A")]
    public enum XTPControlNotify
    {
        XTP_EN_SPINUP = 4104,
        XTP_EN_SPINDOWN = 4105,
        XTP_EN_BUDDYBUTTONCLICK = 4106,
        XTP_GN_PREVIEWSTART = 4112,
        XTP_GN_PREVIEWCANCEL = 4113,
        XTP_GN_PREVIEWAPPLY = 4114,
        XTP_GN_PREVIEWCHANGE = 4115,
        XTP_GN_STARTDRAG = 4116,
        XTP_GN_SELCHANGE = 4117,
        XTP_EN_CHANGE = 768,
        XTP_EN_SETFOCUS = 256,
        XTP_EN_KILLFOCUS = 512,
        XTP_CBN_EDITCHANGE = 5,
        XTP_CBN_SETFOCUS = 3,
        XTP_CBN_KILLFOCUS = 4,
        XTP_CBN_CLOSEUP = 8,
        XTP_CBN_DROPDOWN = 7,
        XTP_BS_TABCHANGED = 4352,
    }

    /// <summary>
    /// xtpControlError is 0, so an unassigned value of this type reads as xtpControlError rather
    /// than xtpControlButton.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-A3F1-440B-A8BB-4235F3DE131A")]
    public enum XTPControlType
    {
        xtpControlError = 0,
        xtpControlButton = 1,
        xtpControlPopup = 2,
        xtpControlButtonPopup = 3,
        xtpControlSplitButtonPopup = 4,
        xtpControlComboBox = 5,
        xtpControlEdit = 6,
        xtpControlCustom = 7,
        xtpControlLabel = 8,
        xtpControlCheckBox = 9,
        xtpControlGallery = 10,
        xtpControlRadioButton = 11,
    }

    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-F093-478A-A745-0BE78B9CF98E")]
    public enum XTPCurrentSystemTheme
    {
        xtpSystemThemeUnknown = 0,
        xtpSystemThemeBlue = 1,
        xtpSystemThemeOlive = 2,
        xtpSystemThemeSilver = 3,
        xtpSystemThemeRoyale = 4,
        xtpSystemThemeAero = 5,
        xtpSystemThemeAuto = 6,
    }

    /// <summary>
    /// The members are bits 1 to 16 with no zero member, so an empty combination is
    /// (XTPFrameShadowManagerFlags)0, which has no name.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-1672-4631-91EF-D74C059264DB")]
    public enum XTPFrameShadowManagerFlags
    {
        xtpFrameShadowsDisabled = 1,
        xtpFrameShadowsInvisible = 2,
        xtpFrameShadowsNotResizeable = 4,
        xtpFrameShadowsDisabledInTSS = 8,
        xtpFrameShadowsInvisibleInTSS = 16,
    }

    /// <summary>
    /// The two bits combine, so xtpAllowResizeWidth | xtpAllowResizeHeight is 3, which has no name
    /// of its own.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-FE83-44AB-A438-7A09F20D2304")]
    public enum XTPGalleryResizable
    {
        xtpAllowResizeWidth = 1,
        xtpAllowResizeHeight = 2,
    }

    /// <summary>
    /// Values 0 to 4 are contiguous, and xtpImageNormal is the default.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPImageState
    {
        xtpImageNormal = 0,
        xtpImageDisabled = 1,
        xtpImageHot = 2,
        xtpImageChecked = 3,
        xtpImagePressed = 4,
    }

    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-2D28-4189-9FA9-7B61DF099598")]
    public enum XTPKeyboardCuesShow
    {
        xtpKeyboardCuesShowAlways = 0,
        xtpKeyboardCuesShowNever = 1,
        xtpKeyboardCuesShowWindowsDefault = 2,
    }

    /// <summary>
    /// 3 has no name and xtpKeyboardCuesUseAmpersandOnly is 4, so these values are not a plain 0 to
    /// n sequence.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-8211-43CB-8B2F-A96657053FCC")]
    public enum XTPKeyboardCuesUse
    {
        xtpKeyboardCuesUseMenuOnly = 0,
        xtpKeyboardCuesUseAll = 1,
        xtpKeyboardCuesUseNone = 2,
        xtpKeyboardCuesUseAmpersandOnly = 4,
    }

    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-BC37-450F-90C8-7168C5216B2D")]
    public enum XTPMarkupSmoothingMode
    {
        xtpMarkupSmoothingDefault = 0,
        xtpMarkupSmoothingNone = 1,
        xtpMarkupSmoothingHighSpeed = 2,
        xtpMarkupSmoothingHighQuality = 3,
        xtpMarkupSmoothingAntiAlias = 4,
    }

    /// <summary>
    /// xtpFlagHideMDIButtons (4864) is exactly 256 | 512 | 4096, so passing it sets all three hide
    /// bits. The test (flags &amp; xtpFlagHideMDIButtons) == xtpFlagHideMDIButtons checks that all
    /// three are present, and 8192 is a separate bit.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-2145-4DBA-9B5C-E70443F5B5BD")]
    public enum XTPMenuBarFlags
    {
        xtpFlagHideMinimizeBox = 256,
        xtpFlagHideMaximizeBox = 512,
        xtpFlagHideClose = 4096,
        xtpFlagHideMDIButtons = 4864,
        xtpFlagAddMDISysPopup = 8192,
    }

    /// <summary>
    /// Values start at 1, so default(XTPPrintOrientation) is 0, which matches no name.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-0C2F-42A5-9E16-C9E042B6E005")]
    public enum XTPPrintOrientation
    {
        xtpOrientationPortrait = 1,
        xtpOrientationLandscape = 2,
    }

    /// <summary>
    /// The Office2013 and Office2016 styles share 1, so ToString on 1 may print either name and a
    /// switch can list only one of them.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-E030-4CD7-A5CC-813DAC29C611")]
    public enum XTPRibbonBackstageStyle
    {
        xtpRibbonBackstageOffice2010Style = 0,
        xtpRibbonBackstageOffice2013Style = 1,
        xtpRibbonBackstageOffice2016Style = 1,
    }

    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-DFB4-4659-B71C-7C0AA488EB95")]
    public enum XTPRibbonTabContextColor
    {
        /// <summary>
        /// xtpRibbonTabContextColorNone is 0, so an unassigned field means no context color.
        /// </summary>
        xtpRibbonTabContextColorNone = 0,
        xtpRibbonTabContextColorBlue = 1,
        xtpRibbonTabContextColorYellow = 2,
        xtpRibbonTabContextColorGreen = 3,
        xtpRibbonTabContextColorRed = 4,
        xtpRibbonTabContextColorPurple = 5,
        xtpRibbonTabContextColorCyan = 6,
        xtpRibbonTabContextColorOrange = 7,
    }

    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-5DA5-48E6-AA90-433DF9922339")]
    public enum XTPScaleMode
    {
        xtpScaleAuto = 0,
        xtpScalePixel = 1,
        xtpScaleTwip = 2,
    }

    /// <summary>
    /// xtpOverlay is 0 and is the default; the other four relations run 1 to 4.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C0DE1860-1D2C-44CA-8C48-6C28BFBCC32C")]
    public enum TextImageRelationStyle
    {
        xtpOverlay = 0,
        xtpImageAboveText = 1,
        xtpTextAboveImage = 2,
        xtpImageBeforeText = 3,
        xtpTextBeforeImage = 4,
    }
}
