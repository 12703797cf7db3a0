// Stand-in for the Infragistics toolbars (no package served).
// ToolBase and its properties: a root tool (the one in UltraToolbarsManager.Tools) owns the shared
// properties and every menu or toolbar item that shows it; changing a shared property updates them all.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Net;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.UltraWinToolbars
{
    /// <summary>
    /// A tool. The designer makes one root tool per key (added to the manager's Tools) and one
    /// instance per place the tool is shown (ribbon group, menu, toolbar); the instances are resolved
    /// to their root by key when the manager builds its menus.
    /// </summary>
    public abstract class ToolBase : IKeyed
    {
        private readonly SharedProps _sharedProps;

        /// <summary>Every menu or toolbar item that shows this (root) tool.</summary>
        internal readonly List<ToolStripItem> UiItems = new List<ToolStripItem>();

        protected ToolBase(string key)
        {
            Key = key;
            _sharedProps = new SharedProps(this);
            InstanceProps = new InstanceProps();
        }

        public string Key { get; }

        /// <summary>The properties shared by every place the tool is shown.</summary>
        public SharedProps SharedProps => _sharedProps;

        /// <summary>The same object as SharedProps (the designer's name for it).</summary>
        public SharedProps SharedPropsInternal => _sharedProps;

        /// <summary>The properties of this one place (caption override, group start, width).</summary>
        public InstanceProps InstanceProps { get; }

        /// <summary>The manager whose Tools hold this tool.</summary>
        internal UltraToolbarsManager Manager { get; set; }

        /// <summary>The caption shown for one place: the instance's caption, else the shared one.</summary>
        internal string CaptionFor(InstanceProps inst) => inst?.Caption ?? SharedProps.Caption ?? string.Empty;

        /// <summary>Makes the item(s) that show this tool at one place and keeps them for later updates.</summary>
        internal IEnumerable<ToolStripItem> CreateItems(InstanceProps inst, bool inMenu)
        {
            List<ToolStripItem> items = CreateItemsCore(inst, inMenu);
            foreach (ToolStripItem item in items)
            {
                item.Tag = inst;
                UiItems.Add(item);
                Apply(item);
            }
            return items;
        }

        /// <summary>A menu item in a menu, a button on a toolbar; each click is the tool's click.</summary>
        internal virtual List<ToolStripItem> CreateItemsCore(InstanceProps inst, bool inMenu)
        {
            ToolStripItem item = inMenu ? new ToolStripMenuItem() : (ToolStripItem)new ToolStripButton();
            item.Click += (s, e) => PerformClick();
            return new List<ToolStripItem> { item };
        }

        /// <summary>What a click (or the tool's shortcut) does: ToolClick.</summary>
        internal virtual void PerformClick() => Manager?.FireToolClick(this);

        /// <summary>Applies the shared properties to every item that shows the tool.</summary>
        internal void Sync()
        {
            foreach (ToolStripItem item in UiItems) Apply(item);
        }

        internal virtual void Apply(ToolStripItem item)
        {
            SharedProps sp = SharedProps;
            if (!(item is ToolStripControlHost))
            {
                string caption = CaptionFor(item.Tag as InstanceProps);
                item.Text = caption.Length > 0 || item is ToolStripLabel ? caption : Key;
                Image image = sp.AppearancesSmall.GetImage() ?? sp.AppearancesLarge.GetImage();
                if (!(item is ToolStripLabel)) item.Image = image;
            }
            item.Enabled = sp.Enabled;
            item.Available = sp.Visible;
            item.ToolTipText = sp.ToolTipText ?? PlainText(sp.ToolTipTextFormatted);
            if (item is ToolStripMenuItem menuItem)
                menuItem.ShortcutKeyDisplayString = sp.Shortcut == Shortcut.None ? null
                    : System.ComponentModel.TypeDescriptor.GetConverter(typeof(Keys)).ConvertToString((Keys)sp.Shortcut);
        }

        /// <summary>The text of Infragistics' formatted markup (tags dropped, entities decoded).</summary>
        internal static string PlainText(string formatted)
        {
            if (string.IsNullOrEmpty(formatted)) return formatted;
            string s = Regex.Replace(formatted, @"<br\s*/?>", "\n", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, "<[^>]*>", string.Empty).Replace("&edsp;", " ");
            return WebUtility.HtmlDecode(s).Trim();
        }
    }

    /// <summary>The caption, which both shared and instance properties have.</summary>
    public class ToolPropsBase
    {
        private string _caption;

        public string Caption
        {
            get => _caption;
            set { _caption = value; OnChanged(); }
        }

        internal virtual void OnChanged() { }
    }

    /// <summary>Properties of one place a tool is shown.</summary>
    public class InstanceProps : ToolPropsBase
    {
        public bool IsFirstInGroup { get; set; }
        public RibbonToolSize PreferredSizeOnRibbon { get; set; }
        public int Width { get; set; }
        public int MinWidth { get; set; }
        public int MaxWidth { get; set; }
        public DefaultableBoolean Spring { get; set; }
    }

    /// <summary>Properties shared by every place a tool is shown; setting one updates them all.</summary>
    public class SharedProps : ToolPropsBase
    {
        private readonly ToolBase _tool;
        private bool _enabled = true, _visible = true;
        private string _toolTipText, _toolTipTextFormatted;
        private Shortcut _shortcut;

        internal SharedProps(ToolBase tool)
        {
            _tool = tool;
            AppearancesSmall = new AppearancesHolder(this);
            AppearancesLarge = new AppearancesHolder(this);
        }

        internal override void OnChanged() => _tool.Sync();

        public bool Enabled { get => _enabled; set { _enabled = value; OnChanged(); } }
        public bool Visible { get => _visible; set { _visible = value; OnChanged(); } }
        public string ToolTipText { get => _toolTipText; set { _toolTipText = value; OnChanged(); } }
        public string ToolTipTextFormatted { get => _toolTipTextFormatted; set { _toolTipTextFormatted = value; OnChanged(); } }
        /// <summary>The key that runs the tool, wherever (and whether) it is shown.</summary>
        public Shortcut Shortcut { get => _shortcut; set { _shortcut = value; OnChanged(); } }
        public string StatusText { get; set; }
        public string Category { get; set; }
        public string CustomizerCaption { get; set; }
        public ToolDisplayStyle DisplayStyle { get; set; }
        public AppearancesHolder AppearancesSmall { get; }
        public AppearancesHolder AppearancesLarge { get; }
    }

    /// <summary>The appearance (image) of a tool at one size.</summary>
    public class AppearancesHolder
    {
        private readonly ToolPropsBase _owner;
        private Appearance _appearance;

        internal AppearancesHolder(ToolPropsBase owner) { _owner = owner; }

        public Appearance Appearance
        {
            get
            {
                if (_appearance == null) Appearance = new Appearance();
                return _appearance;
            }
            set
            {
                if (_appearance != null) _appearance.Changed -= OnAppearanceChanged;
                _appearance = value;
                if (_appearance != null) _appearance.Changed += OnAppearanceChanged;
                _owner.OnChanged();
            }
        }

        private void OnAppearanceChanged(object sender, EventArgs e) => _owner.OnChanged();

        internal Image GetImage() => _appearance?.GetImage();
    }

    /// <summary>Tools by key: the manager's root tools, or the instances placed in a group, menu or toolbar.</summary>
    public class ToolsCollection : KeyedList<ToolBase>
    {
        private readonly UltraToolbarsManager _manager;

        internal ToolsCollection(UltraToolbarsManager manager) : base(t => t.Key) { _manager = manager; }

        protected override void OnInserted(ToolBase tool)
        {
            if (_manager != null) tool.Manager = _manager;
        }
    }

    public class ButtonTool : ToolBase
    {
        public ButtonTool(string key) : base(key) { }
    }

    /// <summary>A button that stays pressed: a click toggles Checked, then ToolClick follows.</summary>
    public class StateButtonTool : ToolBase
    {
        private bool _checked;

        public StateButtonTool(string key) : base(key) { }
        public StateButtonTool(string key, string optionSetKey) : base(key) { OptionSetKey = optionSetKey; }

        public string OptionSetKey { get; }
        public StateButtonToolbarDisplayStyle ToolbarDisplayStyle { get; set; }

        /// <summary>Setting a new state raises ToolClick, as a click does.</summary>
        public bool Checked
        {
            get => _checked;
            set
            {
                if (_checked == value) return;
                _checked = value;
                Sync();
                Manager?.FireToolClick(this);
            }
        }

        internal override void PerformClick() => Checked = !Checked;

        internal override void Apply(ToolStripItem item)
        {
            base.Apply(item);
            if (item is ToolStripMenuItem mi) mi.Checked = _checked;
            else if (item is ToolStripButton b) b.Checked = _checked;
        }
    }

    /// <summary>A caption on a toolbar or menu (e.g. the navigator's "of N").</summary>
    public class LabelTool : ToolBase
    {
        public LabelTool(string key) : base(key) { }

        internal override List<ToolStripItem> CreateItemsCore(InstanceProps inst, bool inMenu) =>
            new List<ToolStripItem> { new ToolStripLabel() };
    }

    /// <summary>A sub-menu of tools; also the source of a control's context menu (SetContextMenuUltra).</summary>
    public class PopupMenuTool : ToolBase
    {
        public PopupMenuTool(string key) : base(key) { Tools = new ToolsCollection(null); }

        /// <summary>The tools of the menu (instances, resolved to the manager's root tools by key).</summary>
        public ToolsCollection Tools { get; }

        internal override List<ToolStripItem> CreateItemsCore(InstanceProps inst, bool inMenu)
        {
            ToolStripDropDownItem item = inMenu ? new ToolStripMenuItem() : (ToolStripDropDownItem)new ToolStripDropDownButton();
            Manager?.AddTools(item.DropDownItems, Tools, true);
            return new List<ToolStripItem> { item };
        }

        internal override void PerformClick() { }
    }

    /// <summary>A list of entries shown as a sub-menu; clicking one sets SelectedItem, then ToolClick.</summary>
    public class ListTool : ToolBase
    {
        public ListTool(string key) : base(key) { ListToolItems = new ListToolItemsCollection(this); }

        public ListToolItemsCollection ListToolItems { get; }

        /// <summary>The entry the user clicked last.</summary>
        public ListToolItem SelectedItem { get; private set; }

        internal override List<ToolStripItem> CreateItemsCore(InstanceProps inst, bool inMenu) =>
            new List<ToolStripItem> { inMenu ? new ToolStripMenuItem() : (ToolStripItem)new ToolStripDropDownButton() };

        internal override void PerformClick() { }

        internal override void Apply(ToolStripItem item)
        {
            base.Apply(item);
            if (!(item is ToolStripDropDownItem dropDown)) return;
            dropDown.DropDownItems.Clear();
            foreach (ListToolItem entry in ListToolItems)
            {
                ListToolItem chosen = entry;
                var entryItem = new ToolStripMenuItem(entry.Text ?? entry.Key) { Checked = entry.Checked, ToolTipText = entry.Key };
                entryItem.Click += (s, e) =>
                {
                    SelectedItem = chosen;
                    Manager?.FireToolClick(this);
                };
                dropDown.DropDownItems.Add(entryItem);
            }
            item.Enabled = SharedProps.Enabled && ListToolItems.Count > 0;
        }
    }

    public class ListToolItem : IKeyed
    {
        public ListToolItem(string key) : this(key, key, false) { }
        public ListToolItem(string key, string text) : this(key, text, false) { }

        public ListToolItem(string key, string text, bool isChecked)
        {
            Key = key;
            Text = text;
            Checked = isChecked;
        }

        public string Key { get; }
        public string Text { get; set; }
        public bool Checked { get; set; }
    }

    /// <summary>The entries of a ListTool; every change rebuilds the menus that show it.</summary>
    public class ListToolItemsCollection : KeyedList<ListToolItem>
    {
        private readonly ListTool _owner;

        internal ListToolItemsCollection(ListTool owner) : base(i => i.Key) { _owner = owner; }

        protected override void OnChanged() => _owner.Sync();
    }
}
