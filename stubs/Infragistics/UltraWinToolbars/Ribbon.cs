// Stand-in for the Infragistics toolbars (no package served).
// The structure the designers describe: the ribbon (tabs, groups, contextual tab groups, application
// menu, quick access toolbar), the docked toolbars, and the enums they use. The manager turns it into
// a menu bar and tool strips.
using System.Drawing;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.UltraWinToolbars
{
    /// <summary>The ribbon. Shown as a menu bar: the application menu, then one menu per tab.</summary>
    public class Ribbon
    {
        private readonly UltraToolbarsManager _manager;
        private string _caption;

        internal Ribbon(UltraToolbarsManager manager)
        {
            _manager = manager;
            Tabs = new RibbonTabsCollection(this);
            ContextualTabGroups = new ContextualTabGroupsCollection(this);
        }

        /// <summary>The window title (as the ribbon shows it in its caption area).</summary>
        public string Caption
        {
            get => _caption;
            set { _caption = value; _manager.ApplyCaption(); }
        }

        public string CaptionInactive { get; set; }
        public bool Visible { get; set; }
        public Image ApplicationMenuButtonImage { get; set; }
        public ApplicationMenu ApplicationMenu { get; } = new ApplicationMenu();
        public RibbonToolArea QuickAccessToolbar { get; } = new RibbonToolArea();
        public RibbonToolArea TabItemToolbar { get; } = new RibbonToolArea();
        public RibbonTabsCollection Tabs { get; }
        public RibbonTabsCollection NonInheritedRibbonTabs => Tabs;
        public ContextualTabGroupsCollection ContextualTabGroups { get; }
        public ContextualTabGroupsCollection NonInheritedContextualTabGroups => ContextualTabGroups;

        /// <summary>Shows each tab's menu when the tab and its contextual group (if any) are visible.</summary>
        internal void UpdateTabVisibility()
        {
            foreach (RibbonTab tab in Tabs)
            {
                if (tab.MenuItem == null) continue;
                ContextualTabGroup group = tab.ContextualTabGroupKey != null && ContextualTabGroups.Exists(tab.ContextualTabGroupKey)
                    ? ContextualTabGroups[tab.ContextualTabGroupKey] : null;
                tab.MenuItem.Available = tab.Visible && (group == null || group.Visible);
                tab.MenuItem.Owner?.PerformLayout();
            }
        }
    }

    public class ApplicationMenu
    {
        public RibbonToolArea ToolAreaLeft { get; } = new RibbonToolArea();
        public RibbonToolArea ToolAreaRight { get; } = new RibbonToolArea();
        public RibbonToolArea FooterToolbar { get; } = new RibbonToolArea();
    }

    /// <summary>A place that holds tool instances (application menu areas, quick access toolbar, mini toolbar).</summary>
    public class RibbonToolArea
    {
        public ToolsCollection NonInheritedTools { get; } = new ToolsCollection(null);
        public int MinWidth { get; set; }
        public int MaxWidth { get; set; }
        public int ToolRowCount { get; set; }
        public RibbonToolAreaSettings Settings { get; } = new RibbonToolAreaSettings();
    }

    public class RibbonToolAreaSettings
    {
        public LabelMenuDisplayStyle LabelDisplayStyle { get; set; }
    }

    /// <summary>A ribbon tab: one menu whose sections are its groups.</summary>
    public class RibbonTab : IKeyed
    {
        private bool _visible = true;

        public RibbonTab(string key)
        {
            Key = key;
            Groups = new KeyedList<RibbonGroup>(g => g.Key);
        }

        public string Key { get; }
        public string Caption { get; set; }
        public string ContextualTabGroupKey { get; set; }
        public KeyedList<RibbonGroup> Groups { get; }

        public bool Visible
        {
            get => _visible;
            set { _visible = value; Ribbon?.UpdateTabVisibility(); }
        }

        internal Ribbon Ribbon { get; set; }
        internal ToolStripMenuItem MenuItem { get; set; }
    }

    public class RibbonTabsCollection : KeyedList<RibbonTab>
    {
        private readonly Ribbon _ribbon;

        internal RibbonTabsCollection(Ribbon ribbon) : base(t => t.Key) { _ribbon = ribbon; }

        protected override void OnInserted(RibbonTab tab) => tab.Ribbon = _ribbon;
    }

    /// <summary>A group of tools on a tab: a section of the tab's menu.</summary>
    public class RibbonGroup : IKeyed
    {
        public RibbonGroup(string key) { Key = key; }

        public string Key { get; }
        public string Caption { get; set; }
        public ToolsCollection Tools { get; } = new ToolsCollection(null);
        public RibbonGroupLayoutAlignment LayoutAlignment { get; set; }
        public RibbonGroupToolLayoutDirection LayoutDirection { get; set; }
    }

    /// <summary>A set of tabs shown only while the group is Visible (e.g. the trial version tab).</summary>
    public class ContextualTabGroup : IKeyed
    {
        private bool _visible = true;

        public ContextualTabGroup(string key) { Key = key; }

        public string Key { get; set; }
        public string Caption { get; set; }

        public bool Visible
        {
            get => _visible;
            set { _visible = value; Ribbon?.UpdateTabVisibility(); }
        }

        internal Ribbon Ribbon { get; set; }
    }

    public class ContextualTabGroupsCollection : KeyedList<ContextualTabGroup>
    {
        private readonly Ribbon _ribbon;

        internal ContextualTabGroupsCollection(Ribbon ribbon) : base(g => g.Key) { _ribbon = ribbon; }

        protected override void OnInserted(ContextualTabGroup group) => group.Ribbon = _ribbon;
    }

    /// <summary>A docked toolbar: a tool strip (in DockedRow, then DockedColumn order).</summary>
    public class UltraToolbar : IKeyed
    {
        public UltraToolbar(string key) { Key = key; }

        public string Key { get; }
        public string Text { get; set; }
        public int DockedColumn { get; set; }
        public int DockedRow { get; set; }
        public ToolsCollection NonInheritedTools { get; } = new ToolsCollection(null);
    }

    public enum DockedPosition { Left = 0, Right, Top, Bottom, Floating }

    public enum LabelMenuDisplayStyle { Default = 0, TextOnly, Header }

    public enum RibbonGroupLayoutAlignment { Default = 0, Near, Center, Far }

    public enum RibbonGroupToolLayoutDirection { Default = 0, Vertical, Horizontal }

    public enum RibbonToolSize { Default = 0, ImageOnly, Normal, Large }

    public enum ShowGalleryItemText { Default = 0, Always, DropDownOnly, Never }

    public enum StateButtonToolbarDisplayStyle { Default = 0, Glyph, StateButton }

    public enum ToolDisplayStyle { Default = 0, DefaultForToolType, ImageOnlyOnToolbars, TextOnlyAlways, TextOnlyInMenus, ImageAndText }
}
