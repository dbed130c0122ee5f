// Stand-in for the ribbon/command-bar ActiveX control and its aximp wrapper (AxXtremeCommandBars),
// with the control's objects behind the interfaces of XtremeCommandBars. The renderer is not
// rebuilt: it draws with plain WinForms on the host form. Tabs become top-level items of a
// MenuStrip, group buttons their sub-items, the system button an item with its command bar's
// entries; a click raises Execute with that control. The status bar is a StatusStrip with one label
// per pane. Theme and resource calls are accepted; GetSpecialColor answers a colour for the theme.
namespace AxXtremeCommandBars
{
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Drawing;
    using System.Linq;
    using System.Windows.Forms;
    using XtremeCommandBars;
    using StatusBar = XtremeCommandBars.StatusBar;

    public class _DCommandBarsEvents_ExecuteEvent
    {
        public ICommandBarControl control;

        public _DCommandBarsEvents_ExecuteEvent(ICommandBarControl control)
        {
            this.control = control;
        }
    }

    public delegate void _DCommandBarsEvents_ExecuteEventHandler(object sender, _DCommandBarsEvents_ExecuteEvent e);

    /// <summary>The wrapper's own base: the designers set OcxState and call Begin/EndInit.</summary>
    public class AxStandIn : System.Windows.Forms.Control, ISupportInitialize
    {
        /// <summary>The control draws on its host form, not in a window of its own.</summary>
        public AxStandIn()
        {
            Visible = false;
        }

        public AxHost.State OcxState { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    public class AxImageManager : AxStandIn
    {
        public ImageManagerIcons Icons { get; } = new Icons();
    }

    public class AxBackstageSeparator : AxStandIn
    {
    }

    public class AxCommandBars : AxStandIn, CommandBarsOptions, PaintManager
    {
        Ribbon ribbon;
        Status status;
        MenuStrip menu;
        StatusStrip strip;

        public event _DCommandBarsEvents_ExecuteEventHandler Execute;

        public XTPVisualTheme VisualTheme { get; set; }
        public ImageManagerIcons Icons { get; set; }
        public CommandBarsOptions Options => this;
        public PaintManager PaintManager => this;
        public CommandBar ActiveMenuBar => ribbon;
        public StatusBar StatusBar => status ?? (status = new Status());

        /// <summary>
        /// Name is ignored in this stub, where the control names the bar it adds.
        /// </summary>
        public RibbonBar AddRibbonBar(string Name)
        {
            return ribbon = new Ribbon(this);
        }

        public CommandBar CreateCommandBar(string ClassName)
        {
            // Only the backstage class name is accepted here and any other throws
            // ArgumentException, whereas the control also creates bars of other classes.
            if (ClassName != "CXTPRibbonBackstageView")
                throw new ArgumentException(ClassName);
            return new Backstage(this);
        }

        /// <summary>
        /// The colours of the theme that the resource images last loaded: dark, blue or light.
        /// </summary>
        public Color GetSpecialColor(XTPColorManagerColor Color)
        {
            // Colours come from three fixed tables in this stub, picked by whether the last ini
            // name contains dark (index 0) or blue (index 2), else index 1, so a name with both
            // gives index 0; the control instead takes them from the theme it has loaded.
            string ini = ResourceImagesFile.Loaded.ToLowerInvariant();
            int theme = ini.Contains("dark") ? 0 : ini.Contains("blue") ? 2 : 1;
            switch (Color)
            {
                case XTPColorManagerColor.XTP_COLOR_GRIPPER_ACTIVE_VS2005:
                    return new[] { System.Drawing.Color.FromArgb(45, 45, 48), System.Drawing.Color.FromArgb(245, 245, 245), System.Drawing.Color.FromArgb(214, 219, 233) }[theme];
                case XTPColorManagerColor.XTP_COLOR_MENUBAR_GRADIENT_VS2005:
                    return new[] { System.Drawing.Color.FromArgb(62, 62, 66), System.Drawing.Color.FromArgb(230, 230, 230), System.Drawing.Color.FromArgb(207, 214, 229) }[theme];
                case XTPColorManagerColor.XTP_COLOR_3DFACE_SHADOW_VS2013:
                    return new[] { System.Drawing.Color.FromArgb(85, 85, 90), System.Drawing.Color.FromArgb(200, 200, 205), System.Drawing.Color.FromArgb(160, 175, 205) }[theme];
                case XTPColorManagerColor.XPCOLOR_MENUBAR_TEXT:
                    return theme == 0 ? System.Drawing.Color.FromArgb(241, 241, 241) : System.Drawing.Color.FromArgb(30, 30, 30);
                default:
                    return SystemColors.Control;
            }
        }

        /// <summary>
        /// Draws the ribbon and status bar anew on the host form from what has been added so far.
        /// </summary>
        public void RecalcLayout()
        {
            Form host = FindForm();
            if (host == null || ribbon == null)
                return;
            if (ribbon.tabs.Count > 0 || ribbon.systemButton != null)
            {
                if (menu == null)
                {
                    menu = new MenuStrip { Name = "RibbonMenu", Dock = DockStyle.Top };
                    host.Controls.Add(menu);
                    host.MainMenuStrip = menu;
                }
                menu.Items.Clear();
                if (ribbon.systemButton != null)
                    menu.Items.Add(MenuItem(ribbon.systemButton));
                foreach (Tab tab in ribbon.tabs.Where(t => t.Visible))
                {
                    var item = new ToolStripMenuItem(tab.Caption);
                    foreach (Group group in tab.groups)
                    {
                        if (item.DropDownItems.Count > 0)
                            item.DropDownItems.Add(new ToolStripSeparator());
                        item.DropDownItems.AddRange(group.controls.Where(c => c.Visible).Select(MenuItem).ToArray());
                    }
                    menu.Items.Add(item);
                }
            }
            if (status != null && status.Visible)
            {
                if (strip == null)
                {
                    strip = new StatusStrip { Name = "RibbonStatus" };
                    host.Controls.Add(strip);
                }
                strip.Items.Clear();
                foreach (Pane pane in status.panes.Where(p => p.Visible))
                    strip.Items.Add(new ToolStripStatusLabel(pane.Text) { TextAlign = ContentAlignment.MiddleLeft });
            }
        }

        ToolStripMenuItem MenuItem(BarControl control)
        {
            var item = new ToolStripMenuItem(control.Caption) { Tag = control };
            if (control.CommandBar != null)
                item.DropDownItems.AddRange(control.CommandBar.Controls.Cast<BarControl>().Where(c => c.Visible).Select(MenuItem).ToArray());
            else
                item.Click += (sender, e) => control.Execute();
            return item;
        }

        internal void Raise(BarControl control)
        {
            if (control.Window != 0)
            {
                var page = (Form) FromHandle(new IntPtr(control.Window));
                page.FormClosing -= KeepPage;
                page.FormClosing += KeepPage;
                page.Show();
            }
            Execute?.Invoke(this, new _DCommandBarsEvents_ExecuteEvent(control));
        }

        /// <summary>A backstage page is hidden when closed, as the page stays the tab's window.</summary>
        static void KeepPage(object sender, FormClosingEventArgs e)
        {
            if (e.CloseReason == CloseReason.UserClosing)
            {
                e.Cancel = true;
                ((Form) sender).Hide();
            }
        }

        /// <summary>
        /// This call and the other empty-bodied ones below do nothing in this stub, whereas the
        /// control applies each setting.
        /// </summary>
        public void EnableOffice2007Frame(bool Enable)
        {
        }

        public void AllowFrameTransparency(bool Allow)
        {
        }

        public void SetAllCaps(bool AllCaps)
        {
        }

        public void SetOfficeSetBackImage(XTPBackImage Image)
        {
        }

        public void GetClientRect(ref int Left, ref int Top, ref int Right, ref int Bottom)
        {
            Form host = FindForm();
            Rectangle client = host == null ? Rectangle.Empty : host.ClientRectangle;
            Left = client.Left;
            Top = client.Top + (menu == null ? 0 : menu.Height);
            Right = client.Right;
            Bottom = client.Bottom - (strip == null ? 0 : strip.Height);
        }

        public void SetDPIScallingOptions(bool ScaleIcons, bool ScaleFonts)
        {
        }

        public void RefreshMetrics()
        {
        }
    }

    class Icons : ImageManagerIcons
    {
    }

    /// <summary>A command bar control: a button, a popup, the system button or a backstage tab.</summary>
    class BarControl : CommandBarPopup, RibbonBackstageTab
    {
        readonly AxCommandBars owner;

        public BarControl(AxCommandBars owner, int id, string caption, int window = 0)
        {
            this.owner = owner;
            Id = id;
            Caption = caption;
            Window = window;
        }

        public int Id { get; }
        public int Window { get; }
        public string Caption { get; set; }
        public int IconId { get; set; }
        public XTPButtonStyle Style { get; set; }
        public bool Visible { get; set; } = true;
        CommandBar commandBar;

        /// <summary>The bar that the control opens; the ribbon shows a new one at once.</summary>
        public CommandBar CommandBar
        {
            get => commandBar;
            set
            {
                commandBar = value;
                owner?.RecalcLayout();
            }
        }
        public bool DefaultItem { get; set; }

        public void Execute() => owner.Raise(this);

        /// <summary>
        /// These members throw NotSupportedException in this stub, whereas the control carries each
        /// of them out.
        /// </summary>
        public void Delete() => throw new NotSupportedException();
        public CommandBarControl Copy(CommandBar Bar, object Before) => throw new NotSupportedException();
        public void SetFocus() => throw new NotSupportedException();
        public void GetRect(out int Left, out int Top, out int Right, out int Bottom) => throw new NotSupportedException();
        public void Reset() => throw new NotSupportedException();
        public CommandBarControl Clone(object Recursive) => throw new NotSupportedException();
        public void SetIconSize(int cx, int cy) => throw new NotSupportedException();
    }

    class Controls : CommandBarControls
    {
        readonly AxCommandBars owner;
        internal readonly List<BarControl> list = new List<BarControl>();

        public Controls(AxCommandBars owner)
        {
            this.owner = owner;
        }

        /// <summary>
        /// Type, Before and Temporary are ignored in this stub, so the new control is always
        /// appended at the end, whereas the control places it before the one Before names.
        /// </summary>
        public CommandBarControl Add(XTPControlType Type, int Id, string Caption, object Before = null, object Temporary = null)
        {
            var control = new BarControl(owner, Id, Caption);
            list.Add(control);
            return control;
        }

        public IEnumerator GetEnumerator() => list.GetEnumerator();

        public CommandBarControl Find(object Type, object Id, object Visible, object Recursive) => throw new NotSupportedException();
        public void DeleteAll() => throw new NotSupportedException();
        public void CreateOriginalControls() => throw new NotSupportedException();
        public void AddControl(CommandBarControl Control, object Before) => throw new NotSupportedException();
    }

    /// <summary>A plain popup bar, such as the system button's menu before a backstage replaces it.</summary>
    class Bar : CommandBar
    {
        public Bar(AxCommandBars owner)
        {
            Controls = new Controls(owner);
        }

        public CommandBarControls Controls { get; }
    }

    class Ribbon : Bar, RibbonBar
    {
        readonly AxCommandBars owner;
        internal readonly List<Tab> tabs = new List<Tab>();
        internal BarControl systemButton;

        public Ribbon(AxCommandBars owner) : base(owner)
        {
            this.owner = owner;
        }

        /// <summary>The ribbon has one system button; every call answers the same one.</summary>
        public CommandBarPopup AddSystemButton()
        {
            if (systemButton == null)
                systemButton = new BarControl(owner, 0, "") { CommandBar = new Bar(owner) };
            return systemButton;
        }

        public RibbonTab InsertTab(int Index, string Caption)
        {
            var tab = new Tab(owner, Caption);
            tabs.Insert(Index, tab);
            return tab;
        }

        public void EnableFrameTheme()
        {
        }

        public CommandBarControl ControlQuickAccess { get; } = new BarControl(null, 0, "");
        public bool ShowQuickAccess { get; set; }
    }

    class Tab : RibbonTab, RibbonGroups
    {
        readonly AxCommandBars owner;
        internal readonly List<Group> groups = new List<Group>();

        public Tab(AxCommandBars owner, string caption)
        {
            this.owner = owner;
            Caption = caption;
        }

        public string Caption { get; }
        public bool Visible { get; set; }
        public bool Selected { get; set; }
        public RibbonGroups Groups => this;

        /// <summary>
        /// Caption and Id are ignored in this stub, so the group keeps neither, unlike the
        /// control's group.
        /// </summary>
        public RibbonGroup AddGroup(string Caption, int Id)
        {
            var group = new Group(owner);
            groups.Add(group);
            return group;
        }
    }

    class Group : RibbonGroup
    {
        readonly Controls items;

        public Group(AxCommandBars owner)
        {
            items = new Controls(owner);
        }

        internal List<BarControl> controls => items.list;

        public CommandBarControl Add(XTPControlType Type, int Id, string Caption, object Before = null, object Temporary = null)
            => items.Add(Type, Id, Caption);
    }

    class Backstage : Bar, RibbonBackstageView
    {
        readonly AxCommandBars owner;

        public Backstage(AxCommandBars owner) : base(owner)
        {
            this.owner = owner;
        }

        public RibbonBackstageTab AddTab(int Id, string Caption, int Handle)
        {
            var tab = new BarControl(owner, Id, Caption, Handle);
            ((Controls) Controls).list.Add(tab);
            owner.RecalcLayout();
            return tab;
        }

        public CommandBarControl AddCommand(int Id, string Caption)
        {
            CommandBarControl command = Controls.Add(XTPControlType.xtpControlButton, Id, Caption);
            owner.RecalcLayout();
            return command;
        }

        public void SetTheme(XTPVisualTheme Theme)
        {
        }
    }

    class Status : StatusBar
    {
        internal readonly List<Pane> panes = new List<Pane>();

        public bool Visible { get; set; }

        /// <summary>
        /// Id is not stored in this stub, unlike the control, where the pane keeps it.
        /// </summary>
        public StatusBarPane AddPane(int Id)
        {
            var pane = new Pane();
            panes.Add(pane);
            return pane;
        }

        public void SetAllCaps(bool AllCaps)
        {
        }
    }

    class Pane : StatusBarPane
    {
        public bool Visible { get; set; }
        public string Text { get; set; }
        public XTPTextAlignment Alignment { get; set; }
        public int IconIndex { get; set; }
        public int Width { get; set; }
    }
}

namespace XtremeCommandBars
{
    using System.Runtime.InteropServices;

    /// <summary>The control's global settings; New on this interface creates the class below.</summary>
    [Guid("8E0B5C7D-2F41-4C1A-9B62-5D3E7A4F1C20"), ComImport, CoClass(typeof(CommandBarsGlobalSettingsClass))]
    public interface CommandBarsGlobalSettings
    {
        ResourceImages ResourceImages { get; }
    }

    public class CommandBarsGlobalSettingsClass : CommandBarsGlobalSettings
    {
        public ResourceImages ResourceImages { get; } = new ResourceImagesFile();
    }

    /// <summary>
    /// Remembers the theme file last loaded, which decides the colours that GetSpecialColor answers.
    /// </summary>
    public class ResourceImagesFile : ResourceImages
    {
        public static string Loaded = "";

        public void LoadFromFile(string Path, string IniFileName)
        {
            // Only the ini name is kept in this stub and nothing is read from Path, whereas the
            // control loads the theme's images from that resource file.
            Loaded = IniFileName;
        }
    }
}
