// Stand-in for the Infragistics toolbars (no package served).
// UltraToolbarsManager: at EndInit it turns the designer's structure into plain WinForms strips in its
// top dock area (the ribbon as a menu bar with one menu per tab, the quick access toolbar and each
// docked toolbar as a tool strip), builds the controls' context menus and runs the tools' shortcut
// keys from the form's key handling. Events are raised by tool key and can be switched off.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Configuration;
using System.Linq;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.UltraWinToolbars
{
    public class UltraToolbarsManager : Component, ISupportInitialize, IPersistComponentSettings, IMessageFilter
    {
        private readonly List<KeyValuePair<Control, string>> _contextMenuRequests = new List<KeyValuePair<Control, string>>();
        private readonly Dictionary<string, ContextMenuStrip> _contextMenus = new Dictionary<string, ContextMenuStrip>(StringComparer.OrdinalIgnoreCase);
        private bool _built;
        private Form _keyForm;

        public UltraToolbarsManager()
        {
            Tools = new ToolsCollection(this);
            Toolbars = new KeyedList<UltraToolbar>(t => t.Key);
            Ribbon = new Ribbon(this);
        }

        public UltraToolbarsManager(IContainer container) : this()
        {
            container?.Add(this);
        }

        public event ToolClickEventHandler ToolClick;
        public event ToolEventHandler ToolValueChanged;
        public event AfterToolExitEditModeEventHandler AfterToolExitEditMode;
        public event GalleryToolItemEventHandler GalleryToolItemClick;

        /// <summary>The root tools by key.</summary>
        public ToolsCollection Tools { get; }
        public KeyedList<UltraToolbar> Toolbars { get; }
        public Ribbon Ribbon { get; }
        public RibbonToolArea MiniToolbar { get; } = new RibbonToolArea();
        public ToolbarsEventManager EventManager { get; } = new ToolbarsEventManager();

        public Control DockWithinContainer { get; set; }
        public Type DockWithinContainerBaseType { get; set; }
        /// <summary>
        /// DesignerFlags and ShowFullMenusDelay are only stored, and nothing in this stub reads
        /// them.
        /// </summary>
        public int DesignerFlags { get; set; }
        public int ShowFullMenusDelay { get; set; }
        public bool SaveSettings { get; set; }
        public string SettingsKey { get; set; }

        internal List<UltraToolbarsDockArea> DockAreas { get; } = new List<UltraToolbarsDockArea>();

        /// <summary>Gives the control the context menu made from the PopupMenuTool with this key.</summary>
        public void SetContextMenuUltra(Control control, string key)
        {
            if (control == null) return;
            if (_built) AssignContextMenu(control, key);
            else _contextMenuRequests.Add(new KeyValuePair<Control, string>(control, key));
        }

        #region ISupportInitialize, IPersistComponentSettings

        public void BeginInit() { }

        public void EndInit()
        {
            if (_built) return;
            _built = true;
            BuildStrips();
            foreach (KeyValuePair<Control, string> request in _contextMenuRequests) AssignContextMenu(request.Key, request.Value);
            _contextMenuRequests.Clear();
            ApplyCaption();
            HookShortcuts();
        }

        /// <summary>The stand-in keeps no toolbar customisation between runs.</summary>
        public void LoadComponentSettings() { }
        public void ResetComponentSettings() { }
        public void SaveComponentSettings() { }

        #endregion

        #region Building the strips

        private Form ContainerForm => DockWithinContainer as Form ?? DockWithinContainer?.FindForm();

        private void BuildStrips()
        {
            var strips = new List<ToolStrip>();

            bool hasAppMenu = ApplicationMenuAreas().Any(a => a.NonInheritedTools.Count > 0);
            // The ribbon becomes a plain menu bar here. Each tab is one drop-down menu, and its
            // groups are sections split by separators. Infragistics draws a tabbed ribbon instead.
            if (Ribbon.Visible && (hasAppMenu || Ribbon.Tabs.Count > 0))
            {
                var menuBar = new MenuStrip();
                if (hasAppMenu)
                {
                    var file = new ToolStripMenuItem("File");
                    foreach (RibbonToolArea area in ApplicationMenuAreas())
                    {
                        AddSeparator(file.DropDownItems);
                        AddTools(file.DropDownItems, area.NonInheritedTools, true);
                    }
                    menuBar.Items.Add(file);
                }
                foreach (RibbonTab tab in Ribbon.Tabs)
                {
                    tab.MenuItem = new ToolStripMenuItem(tab.Caption ?? tab.Key);
                    foreach (RibbonGroup group in tab.Groups)
                    {
                        AddSeparator(tab.MenuItem.DropDownItems);
                        AddTools(tab.MenuItem.DropDownItems, group.Tools, true);
                    }
                    menuBar.Items.Add(tab.MenuItem);
                }
                Ribbon.UpdateTabVisibility();
                strips.Add(menuBar);
                if (ContainerForm != null && ContainerForm.MainMenuStrip == null) ContainerForm.MainMenuStrip = menuBar;

                var quickAccess = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden };
                AddTools(quickAccess.Items, Ribbon.QuickAccessToolbar.NonInheritedTools, false);
                AddSeparator(quickAccess.Items);
                AddTools(quickAccess.Items, Ribbon.TabItemToolbar.NonInheritedTools, false);
                if (quickAccess.Items.Count > 0) strips.Add(quickAccess);
            }

            // Every toolbar becomes a fixed tool strip in the top dock area, ordered by docked row
            // and then column. Infragistics lets toolbars dock on any edge and be dragged.
            foreach (UltraToolbar toolbar in Toolbars.OrderBy(t => t.DockedRow).ThenBy(t => t.DockedColumn))
            {
                var strip = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, Text = toolbar.Text };
                AddTools(strip.Items, toolbar.NonInheritedTools, false);
                strips.Add(strip);
            }

            UltraToolbarsDockArea top = DockAreas.FirstOrDefault(a => a.DockedPosition == DockedPosition.Top);
            if (top == null && DockWithinContainer != null && strips.Count > 0)
            {
                top = new UltraToolbarsDockArea { DockedPosition = DockedPosition.Top, ToolbarsManager = this };
                DockWithinContainer.Controls.Add(top);
            }
            // Dock areas other than Top are shrunk to zero size and stay empty, so nothing is ever
            // shown on the left, right or bottom edges.
            foreach (UltraToolbarsDockArea area in DockAreas)
                if (area != top) area.Size = new System.Drawing.Size(0, 0);
            top?.ShowStrips(strips);
        }

        private IEnumerable<RibbonToolArea> ApplicationMenuAreas()
        {
            ApplicationMenu menu = Ribbon.ApplicationMenu;
            return new[] { menu.ToolAreaLeft, menu.ToolAreaRight, menu.FooterToolbar };
        }

        private static void AddSeparator(ToolStripItemCollection target)
        {
            if (target.Count > 0 && !(target[target.Count - 1] is ToolStripSeparator)) target.Add(new ToolStripSeparator());
        }

        /// <summary>Adds the items of the given tool instances, each resolved by key to its root tool.</summary>
        internal void AddTools(ToolStripItemCollection target, IEnumerable<ToolBase> instances, bool inMenu)
        {
            foreach (ToolBase instance in instances)
            {
                ToolBase root = Tools.Exists(instance.Key) ? Tools[instance.Key] : instance;
                if (root.Manager == null) root.Manager = this;
                if (instance.InstanceProps.IsFirstInGroup) AddSeparator(target);
                foreach (ToolStripItem item in root.CreateItems(instance.InstanceProps, inMenu).ToList()) target.Add(item);
            }
        }

        /// <summary>Gives the control the menu (Mono's text boxes have a built-in menu that would come first).</summary>
        private void AssignContextMenu(Control control, string key)
        {
            control.ContextMenu = null;
            control.ContextMenuStrip = GetContextMenu(key);
        }

        private ContextMenuStrip GetContextMenu(string key)
        {
            if (key == null || !Tools.Exists(key)) return null;
            if (!_contextMenus.TryGetValue(key, out ContextMenuStrip menu))
            {
                menu = new ContextMenuStrip();
                if (Tools[key] is PopupMenuTool popup) AddTools(menu.Items, popup.Tools, true);
                _contextMenus[key] = menu;
            }
            return menu;
        }

        #endregion

        #region Caption and shortcut keys

        /// <summary>The ribbon's caption is the window title.</summary>
        internal void ApplyCaption()
        {
            Form form = ContainerForm;
            if (form != null && !string.IsNullOrEmpty(Ribbon.Caption)) form.Text = Ribbon.Caption;
        }

        /// <summary>Runs a tool's SharedProps.Shortcut from the keys of any control of the form (a grid's
        /// edit box too), whether or not a menu shows the tool.</summary>
        private void HookShortcuts()
        {
            _keyForm = Tools.Any(t => t.SharedProps.Shortcut != Shortcut.None) ? ContainerForm : null;
            if (_keyForm != null) Application.AddMessageFilter(this);
        }

        bool IMessageFilter.PreFilterMessage(ref Message m)
        {
            const int WM_KEYDOWN = 0x100, WM_SYSKEYDOWN = 0x104;
            if ((m.Msg != WM_KEYDOWN && m.Msg != WM_SYSKEYDOWN) || Control.FromChildHandle(m.HWnd)?.FindForm() != _keyForm) return false;
            Keys keyData = (Keys)(int)m.WParam | Control.ModifierKeys;
            ToolBase tool = Tools.FirstOrDefault(t => (Keys)t.SharedProps.Shortcut == keyData && t.SharedProps.Enabled);
            tool?.PerformClick();
            return tool != null;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (_keyForm != null) Application.RemoveMessageFilter(this);
                foreach (ContextMenuStrip menu in _contextMenus.Values) menu.Dispose();
            }
            base.Dispose(disposing);
        }

        #endregion

        #region Events

        internal void FireToolClick(ToolBase tool)
        {
            if (EventManager.AllEventsEnabled) ToolClick?.Invoke(this, new ToolClickEventArgs(tool));
        }

        internal void FireToolValueChanged(ToolBase tool)
        {
            if (EventManager.AllEventsEnabled) ToolValueChanged?.Invoke(this, new ToolEventArgs(tool));
        }

        internal void FireAfterToolExitEditMode(ToolBase tool)
        {
            if (EventManager.AllEventsEnabled) AfterToolExitEditMode?.Invoke(this, new AfterToolExitEditModeEventArgs(tool));
        }

        internal void FireGalleryToolItemClick(PopupGalleryTool gallery, GalleryToolItem item)
        {
            if (EventManager.AllEventsEnabled) GalleryToolItemClick?.Invoke(this, new GalleryToolItemEventArgs(gallery, item));
        }

        #endregion
    }

    /// <summary>Switches the manager's events off and on.</summary>
    public class ToolbarsEventManager
    {
        /// <summary>While False, no toolbar event is raised (values set in code stay silent).</summary>
        public bool AllEventsEnabled { get; set; } = true;
    }

    /// <summary>An edge of the container where the manager's strips are shown (only Top holds any).</summary>
    public class UltraToolbarsDockArea : Panel
    {
        private DockedPosition _dockedPosition;
        private UltraToolbarsManager _manager;

        public DockedPosition DockedPosition
        {
            get => _dockedPosition;
            set
            {
                _dockedPosition = value;
                Dock = value == DockedPosition.Left ? DockStyle.Left : value == DockedPosition.Right ? DockStyle.Right
                    : value == DockedPosition.Bottom ? DockStyle.Bottom : value == DockedPosition.Top ? DockStyle.Top : DockStyle.None;
            }
        }

        public UltraToolbarsManager ToolbarsManager
        {
            get => _manager;
            set
            {
                _manager?.DockAreas.Remove(this);
                _manager = value;
                _manager?.DockAreas.Add(this);
            }
        }

        public int InitialResizeAreaExtent { get; set; }

        /// <summary>Shows the strips top to bottom and takes their height.</summary>
        internal void ShowStrips(List<ToolStrip> strips)
        {
            Controls.Clear();
            for (int i = strips.Count - 1; i >= 0; i--)
            {
                strips[i].Dock = DockStyle.Top;
                strips[i].SizeChanged += (s, e) => FitHeight();
                Controls.Add(strips[i]);
            }
            FitHeight();
        }

        private void FitHeight() => Height = Controls.Cast<Control>().Where(c => c.Visible || !IsHandleCreated).Sum(c => c.Height);
    }

    public delegate void ToolClickEventHandler(object sender, ToolClickEventArgs e);
    public delegate void ToolEventHandler(object sender, ToolEventArgs e);
    public delegate void AfterToolExitEditModeEventHandler(object sender, AfterToolExitEditModeEventArgs e);
    public delegate void GalleryToolItemEventHandler(object sender, GalleryToolItemEventArgs e);

    public class ToolEventArgs : EventArgs
    {
        public ToolEventArgs(ToolBase tool) { Tool = tool; }

        /// <summary>The root tool (its Key tells which).</summary>
        public ToolBase Tool { get; }
    }

    public class ToolClickEventArgs : ToolEventArgs
    {
        public ToolClickEventArgs(ToolBase tool) : base(tool) { }
    }

    public class AfterToolExitEditModeEventArgs : ToolEventArgs
    {
        public AfterToolExitEditModeEventArgs(ToolBase tool) : base(tool) { }
    }

    public class GalleryToolItemEventArgs : EventArgs
    {
        public GalleryToolItemEventArgs(PopupGalleryTool tool, GalleryToolItem item)
        {
            Tool = tool;
            Item = item;
        }

        public PopupGalleryTool Tool { get; }
        public GalleryToolItem Item { get; }
    }
}
