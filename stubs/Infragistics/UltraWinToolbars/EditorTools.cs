// Stand-in for the Infragistics toolbars (no package served).
// The editing tools (text box, combo box, masked date box) and the gallery. The value lives in the
// root tool; every box that shows it is kept in step, and each change raises ToolValueChanged.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.UltraWinToolbars
{
    /// <summary>
    /// A text box. Each change of Text (typed or set in code) raises ToolValueChanged; Enter raises
    /// ToolClick; leaving the box raises AfterToolExitEditMode.
    /// </summary>
    public class TextBoxTool : ToolBase
    {
        private string _text = string.Empty;

        /// <summary>True while a box is being updated from the tool (its events are not the user's).</summary>
        internal bool Syncing { get; private set; }

        public TextBoxTool(string key) : base(key) { }

        public string Text
        {
            get => _text;
            set => SetText(value, null);
        }

        internal virtual void SetText(string value, Control source) => SetState(value ?? string.Empty, source);

        /// <summary>Stores the text; when it changed, updates the other boxes and raises ToolValueChanged.</summary>
        internal void SetState(string text, Control source, bool changed = false, bool raise = true)
        {
            changed |= _text != text;
            _text = text;
            if (!changed) return;
            foreach (ToolStripItem item in UiItems)
                if (item is ToolStripControlHost host && host.Control != source) SyncControl(host.Control);
            if (raise) Manager?.FireToolValueChanged(this);
        }

        internal override List<ToolStripItem> CreateItemsCore(InstanceProps inst, bool inMenu)
        {
            var items = new List<ToolStripItem>();
            if (CaptionFor(inst).Length > 0) items.Add(new ToolStripLabel());
            Control box = CreateControl();
            box.Width = inst?.Width > 0 ? inst.Width : 120;
            box.TextChanged += (s, e) => { if (!Syncing) OnUserText(box); };
            box.KeyDown += (s, e) =>
            {
                if (e.KeyCode != Keys.Enter) return;
                e.Handled = e.SuppressKeyPress = true;
                Manager?.FireToolClick(this);
            };
            box.Leave += (s, e) => Manager?.FireAfterToolExitEditMode(this);
            items.Add(new ToolHost(box));
            return items;
        }

        internal virtual Control CreateControl() => new ToolTextBox();

        internal virtual void OnUserText(Control box) => SetText(box.Text, box);

        internal override void Apply(ToolStripItem item)
        {
            base.Apply(item);
            if (item is ToolStripControlHost host) SyncControl(host.Control);
        }

        /// <summary>Shows the tool's state in one box (without raising events).</summary>
        internal void SyncControl(Control control)
        {
            Syncing = true;
            try { SyncControlCore(control); }
            finally { Syncing = false; }
        }

        internal virtual void SyncControlCore(Control control)
        {
            if (control.Text != _text) control.Text = _text;
        }
    }

    /// <summary>Hosts a tool's box at the box's own width (a strip would shrink it to its text).</summary>
    internal sealed class ToolHost : ToolStripControlHost
    {
        private readonly int _width;

        public ToolHost(Control control) : base(control) { _width = control.Width; }

        public override System.Drawing.Size GetPreferredSize(System.Drawing.Size constrainingSize) =>
            new System.Drawing.Size(_width, base.GetPreferredSize(constrainingSize).Height);

        // Mono would lay out the owning strip on the finalizer thread and abort: release only on Dispose.
        protected override void Dispose(bool disposing) { if (disposing) base.Dispose(disposing); }
    }

    /// <summary>The box of a text tool: it takes Enter itself (a form's AcceptButton does not get it).</summary>
    internal sealed class ToolTextBox : TextBox
    {
        protected override bool IsInputKey(Keys keyData) => keyData == Keys.Enter || base.IsInputKey(keyData);
    }

    /// <summary>
    /// A combo box over a ValueList. Value is the selected item's DataValue (or the typed text / a
    /// value set in code that no item holds); Text is the shown text.
    /// </summary>
    public class ComboBoxTool : TextBoxTool
    {
        private ValueList _valueList;
        private ValueListItem _selected;
        private object _value;

        public ComboBoxTool(string key) : base(key) { }

        public DropDownStyle DropDownStyle { get; set; }
        public bool AutoComplete { get; set; }

        /// <summary>The items to choose from; changes to it or its items show in every box at once.</summary>
        public ValueList ValueList
        {
            get
            {
                if (_valueList == null) ValueList = new ValueList();
                return _valueList;
            }
            set
            {
                if (_valueList != null) _valueList.Changed -= OnValueListChanged;
                _valueList = value ?? new ValueList();
                _valueList.Changed += OnValueListChanged;
                // The same value stays selected in the new list when it holds it (no event: the value is unchanged).
                ValueListItem match = _value == null ? null : _valueList.FindByDataValue(_value);
                _selected = match;
                if (match != null) SetState(match.DisplayText, null, raise: false);
                Sync();
            }
        }

        private void OnValueListChanged(object sender, EventArgs e) => Sync();

        public object Value
        {
            get => _value;
            set
            {
                ValueListItem match = ValueList.FindByDataValue(value);
                Select(match, match != null ? match.DataValue : value, match?.DisplayText ?? value?.ToString() ?? string.Empty, null);
            }
        }

        /// <summary>The index of the selected item in the ValueList, -1 when none.</summary>
        public int SelectedIndex
        {
            get => _selected == null ? -1 : ValueList.ValueListItems.IndexOf(_selected);
            set
            {
                ValueListItem item = value >= 0 && value < ValueList.ValueListItems.Count ? ValueList.ValueListItems[value] : null;
                Select(item, item?.DataValue, item?.DisplayText ?? string.Empty, null);
            }
        }

        /// <summary>Typed text: selects the item showing that text, else the text is the value.</summary>
        internal override void SetText(string value, Control source)
        {
            value = value ?? string.Empty;
            ValueListItem match = null;
            foreach (ValueListItem item in ValueList.ValueListItems)
                if (string.Equals(item.DisplayText, value, StringComparison.CurrentCultureIgnoreCase)) { match = item; break; }
            Select(match, match != null ? match.DataValue : (value.Length > 0 ? value : null), value, source);
        }

        private void Select(ValueListItem item, object value, string text, Control source)
        {
            bool changed = !ReferenceEquals(item, _selected) || !ValueListItem.ValuesEqual(value, Value);
            _selected = item;
            _value = value;
            SetState(text, source, changed);
        }

        internal override Control CreateControl()
        {
            var box = new ComboBox
            {
                DropDownStyle = DropDownStyle == DropDownStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown,
                Width = 150
            };
            box.SelectedIndexChanged += (s, e) =>
            {
                if (box.SelectedItem is ValueListItem item && !ReferenceEquals(item, _selected) && !Syncing)
                    Select(item, item.DataValue, item.DisplayText, box);
            };
            return box;
        }

        internal override void OnUserText(Control box)
        {
            if (((ComboBox)box).SelectedItem is ValueListItem item && item.DisplayText == box.Text) return;
            if (box.Text != Text) SetText(box.Text, box);
        }

        internal override void SyncControlCore(Control control)
        {
            var box = (ComboBox)control;
            box.BeginUpdate();
            box.Items.Clear();
            foreach (ValueListItem item in ValueList.ValueListItems) box.Items.Add(item);
            box.EndUpdate();
            int index = _selected == null ? -1 : box.Items.IndexOf(_selected);
            box.SelectedIndex = index;
            if (index < 0 && box.DropDownStyle != ComboBoxStyle.DropDownList && box.Text != Text)
            {
                box.Text = Text;
                box.SelectionStart = Text.Length;
            }
        }
    }

    /// <summary>A date box. Value is the raw text (the mask's "/" left out, e.g. "03272010"), DBNull when the box is empty.</summary>
    public class MaskedEditTool : TextBoxTool
    {
        public MaskedEditTool(string key) : base(key) { }

        public string MaskInput { get; set; }

        public object Value
        {
            get
            {
                if (Text.Trim().Length == 0) return DBNull.Value;
                return Text.Replace("/", string.Empty).Trim();
            }
            set => Text = value is DateTime date ? date.ToString("d") : value == null || value is DBNull ? string.Empty : value.ToString();
        }
    }

    /// <summary>A drop-down gallery: its items (grouped) show as a sub-menu; a click raises GalleryToolItemClick.</summary>
    public class PopupGalleryTool : ToolBase
    {
        public PopupGalleryTool(string key) : base(key)
        {
            ItemsInternal = new KeyedList<GalleryToolItem>(i => i.Key);
            GroupsInternal = new KeyedList<GalleryToolItemGroup>(g => g.Key);
        }

        public KeyedList<GalleryToolItem> ItemsInternal { get; }
        public KeyedList<GalleryToolItemGroup> GroupsInternal { get; }
        public int MinDropDownColumns { get; set; }
        public int MinPreviewColumns { get; set; }
        public int PreferredDropDownColumns { get; set; }
        public ShowGalleryItemText ShowItemText { get; set; }

        internal override List<ToolStripItem> CreateItemsCore(InstanceProps inst, bool inMenu)
        {
            ToolStripDropDownItem menu = inMenu ? new ToolStripMenuItem() : (ToolStripDropDownItem)new ToolStripDropDownButton();
            var shown = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
            foreach (GalleryToolItemGroup group in GroupsInternal)
            {
                if (menu.DropDownItems.Count > 0) menu.DropDownItems.Add(new ToolStripSeparator());
                menu.DropDownItems.Add(new ToolStripMenuItem(group.Text) { Enabled = false, Font = new Font(menu.Font, FontStyle.Bold) });
                foreach (string itemKey in group.ItemKeys)
                    if (ItemsInternal.Exists(itemKey) && shown.Add(itemKey)) AddItem(menu, ItemsInternal[itemKey]);
            }
            foreach (GalleryToolItem item in ItemsInternal)
                if (shown.Add(item.Key)) AddItem(menu, item);
            return new List<ToolStripItem> { menu };
        }

        private void AddItem(ToolStripDropDownItem menu, GalleryToolItem item)
        {
            var menuItem = new ToolStripMenuItem(item.Title ?? item.Key)
            {
                ToolTipText = PlainText(item.Description),
                Image = item.Settings.Appearance?.GetImage()
            };
            menuItem.Click += (s, e) => Manager?.FireGalleryToolItemClick(this, item);
            menu.DropDownItems.Add(menuItem);
        }

        internal override void PerformClick() { }
    }

    public class GalleryToolItem : IKeyed
    {
        public GalleryToolItem(string key) : this(key, key) { }

        public GalleryToolItem(string key, string title)
        {
            Key = key;
            Title = title;
            Settings = new GalleryToolItemSettings();
        }

        public string Key { get; }
        public string Title { get; set; }
        public string Description { get; set; }
        public GalleryToolItemSettings Settings { get; }
    }

    public class GalleryToolItemSettings
    {
        public Appearance Appearance { get; set; }
        public Size ImageAreaSize { get; set; }
    }

    /// <summary>A titled group of gallery items, named by their keys.</summary>
    public class GalleryToolItemGroup : IKeyed
    {
        public GalleryToolItemGroup(string key, string text, string[] itemKeys)
        {
            Key = key;
            Text = text;
            ItemKeys = itemKeys ?? new string[0];
        }

        public string Key { get; }
        public string Text { get; set; }
        public string[] ItemKeys { get; }
    }
}
