// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.UltraWinTabControl: a tab control whose tabs (UltraTab, found by key) show their
// page controls; the shared controls page is kept out of sight.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.UltraWinTabControl
{
    public enum ViewStyle { Default = 0, Standard, Office2003, Office2007, VisualStudio2005, Flat }

    /// <summary>The page that one tab shows.</summary>
    public class UltraTabPageControl : TabPage
    {
        public UltraTab Tab { get; internal set; }
    }

    /// <summary>The page of controls shared by all tabs (none of the forms puts controls on it).</summary>
    public class UltraTabSharedControlsPage : TabPage
    {
    }

    /// <summary>One tab: its key, caption, tooltip and page.</summary>
    public class UltraTab : IKeyed
    {
        private string _text, _toolTipText;
        private UltraTabPageControl _tabPage;

        public UltraTab() { }
        public UltraTab(string key) { Key = key; }

        public string Key { get; set; }

        public string Text
        {
            get => _text;
            set { _text = value; if (_tabPage != null) _tabPage.Text = value; }
        }

        public string ToolTipText
        {
            get => _toolTipText;
            set { _toolTipText = value; if (_tabPage != null) _tabPage.ToolTipText = value ?? string.Empty; }
        }

        public UltraTabPageControl TabPage
        {
            get => _tabPage;
            set
            {
                _tabPage = value;
                if (value == null) return;
                value.Tab = this;
                value.Text = _text;
                value.ToolTipText = _toolTipText ?? string.Empty;
            }
        }

        public override string ToString() => Text ?? Key;
    }

    /// <summary>The tabs of an <see cref="UltraTabControl"/>, by index and by key.</summary>
    public class UltraTabsCollection : KeyedList<UltraTab>
    {
        private readonly UltraTabControl _owner;

        internal UltraTabsCollection(UltraTabControl owner) { _owner = owner; }

        protected override void OnChanged() => _owner.SyncPages();
    }

    public class SelectedTabChangedEventArgs : EventArgs
    {
        public SelectedTabChangedEventArgs(UltraTab previousSelectedTab, UltraTab tab)
        {
            PreviousSelectedTab = previousSelectedTab;
            Tab = tab;
        }

        public UltraTab PreviousSelectedTab { get; }
        public UltraTab Tab { get; }
    }

    /// <summary>A tab control whose pages follow its Tabs collection, in that order.</summary>
    public class UltraTabControl : TabControl, ISupportInitialize
    {
        private bool _initializing, _syncing;
        private UltraTab _lastSelected;
        private Infragistics.Win.UltraWinTabs.TabOrientation _tabOrientation;

        public UltraTabControl()
        {
            Tabs = new UltraTabsCollection(this);
            ShowToolTips = true;
        }

        /// <summary>Raised after another tab is selected.</summary>
        public event EventHandler<SelectedTabChangedEventArgs> SelectedTabChanged;

        public UltraTabsCollection Tabs { get; }

        public UltraTabSharedControlsPage SharedControlsPage { get; set; }

        /// <summary>The tab shown.</summary>
        public UltraTab ActiveTab => (base.SelectedTab as UltraTabPageControl)?.Tab;

        /// <summary>The tab shown; setting it shows that tab.</summary>
        public new UltraTab SelectedTab
        {
            get => ActiveTab;
            set
            {
                if (value?.TabPage != null && TabPages.Contains(value.TabPage)) base.SelectedTab = value.TabPage;
            }
        }

        public ViewStyle ViewStyle { get; set; }

        public Infragistics.Win.UltraWinTabs.TabOrientation TabOrientation
        {
            get => _tabOrientation;
            set
            {
                _tabOrientation = value;
                string name = value.ToString();
                Alignment = name.StartsWith("Bottom") ? TabAlignment.Bottom : TabAlignment.Top;
            }
        }

        /// <summary>Shows the pages of the tabs in the Tabs order; other pages (the shared page) are removed.</summary>
        internal void SyncPages()
        {
            if (_initializing) return;
            _syncing = true;
            try
            {
                UltraTab selected = ActiveTab;
                SuspendLayout();
                TabPages.Clear();
                foreach (UltraTab tab in Tabs)
                    if (tab.TabPage != null) TabPages.Add(tab.TabPage);
                ResumeLayout();
                if (selected?.TabPage != null && TabPages.Contains(selected.TabPage)) base.SelectedTab = selected.TabPage;
            }
            finally
            {
                _syncing = false;
            }
            _lastSelected = ActiveTab;
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            if (_syncing) return;
            UltraTab previous = _lastSelected;
            _lastSelected = ActiveTab;
            if (previous != _lastSelected) SelectedTabChanged?.Invoke(this, new SelectedTabChangedEventArgs(previous, _lastSelected));
        }

        public void BeginInit() { _initializing = true; }

        public void EndInit()
        {
            _initializing = false;
            SyncPages();
        }
    }
}

namespace Infragistics.Win.UltraWinTabs
{
    public enum TabOrientation { Default = 0, TopLeft, TopRight, BottomLeft, BottomRight, LeftTop, LeftBottom, RightTop, RightBottom }
}
