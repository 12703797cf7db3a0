// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.UltraWinEditors: numeric and date editors (a NumericUpDown and a DateTimePicker
// inside a UserControl, so that data binding sees one Object-typed Value) and the option set.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinMaskedEdit;

namespace Infragistics.Win.UltraWinEditors
{
    /// <summary>An integer editor with spin buttons; Value is an Integer.</summary>
    public class UltraNumericEditor : UserControl, ISupportInitialize
    {
        private readonly NumericUpDown _box = new NumericUpDown { Dock = DockStyle.Fill, Minimum = int.MinValue, Maximum = int.MaxValue };
        private object _minValue = int.MinValue, _maxValue = int.MaxValue;
        private bool _changing;

        public UltraNumericEditor()
        {
            Controls.Add(_box);
            Height = _box.Height;
            _box.ValueChanged += (s, e) => { _changing = true; OnValueChanged(EventArgs.Empty); _changing = false; };
        }

        /// <summary>Raised when Value changes.</summary>
        public event EventHandler ValueChanged;

        public object Value
        {
            // Mono's NumericUpDown may leave typed text out of Value: the text is read first, except while
            // ValueChanged is raised (the text is then written after it).
            get => decimal.ToInt32(!_changing && decimal.TryParse(_box.Text, out decimal typed) ? Clamp(typed) : _box.Value);
            set => _box.Value = Clamp(value == null || value is DBNull ? 0m : Convert.ToDecimal(value));
        }

        public object MinValue
        {
            get => _minValue;
            set { _minValue = value; _box.Minimum = Convert.ToDecimal(value); }
        }

        public object MaxValue
        {
            get => _maxValue;
            set { _maxValue = value; _box.Maximum = Convert.ToDecimal(value); }
        }

        public object SpinIncrement { get => decimal.ToInt32(_box.Increment); set => _box.Increment = Convert.ToDecimal(value); }
        public bool SpinWrap { get; set; }
        public ButtonDisplayStyle SpinButtonDisplayStyle { get; set; }
        public string FormatString { get; set; }
        public IFormatProvider FormatProvider { get; set; }
        public string MaskInput { get; set; }
        public MaskMode MaskClipMode { get; set; }
        public MaskMode MaskDisplayMode { get; set; }
        public char PromptChar { get; set; }
        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

        private decimal Clamp(decimal value) => Math.Max(_box.Minimum, Math.Min(_box.Maximum, value));

        protected virtual void OnValueChanged(EventArgs e) => ValueChanged?.Invoke(this, e);

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A date editor whose Value may be empty (Nothing); the check box of the picker says whether a date is set.</summary>
    public class UltraDateTimeEditor : UserControl, ISupportInitialize
    {
        private readonly DateTimePicker _picker = new DateTimePicker { Dock = DockStyle.Fill, ShowCheckBox = true, Format = DateTimePickerFormat.Short };
        private bool _setting;

        public UltraDateTimeEditor()
        {
            Controls.Add(_picker);
            Height = _picker.Height;
            _picker.ValueChanged += (s, e) => { if (!_setting) OnValueChanged(EventArgs.Empty); };
        }

        /// <summary>Raised when Value changes.</summary>
        public event EventHandler ValueChanged;

        /// <summary>The date, or Nothing when none is set.</summary>
        public object Value
        {
            get => _picker.Checked ? (object)_picker.Value : null;
            set
            {
                _setting = true;
                try
                {
                    if (value == null || value is DBNull || value is string s && s.Length == 0)
                    {
                        _picker.Checked = false;
                    }
                    else
                    {
                        _picker.Value = Convert.ToDateTime(value);
                        _picker.Checked = true;
                    }
                }
                finally
                {
                    _setting = false;
                }
                OnValueChanged(EventArgs.Empty);
            }
        }

        /// <summary>The date shown (also when Value is empty).</summary>
        public DateTime DateTime { get => _picker.Value; set => _picker.Value = value; }

        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

        protected virtual void OnValueChanged(EventArgs e) => ValueChanged?.Invoke(this, e);

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>
    /// A set of option buttons, one per item; Value is the checked item's DataValue and CheckedIndex
    /// its index (-1 for none).
    /// </summary>
    public class UltraOptionSet : Panel, ISupportInitialize
    {
        private int _checkedIndex = -1;
        private bool _rebuilding;
        private Point _itemOrigin;

        public UltraOptionSet()
        {
            Items = new ValueListItemsCollection();
            Items.Changed += (s, e) => RebuildButtons();
            AutoScroll = true;
        }

        /// <summary>Raised when the checked item changes.</summary>
        public event EventHandler ValueChanged;

        /// <summary>Raised when CheckedIndex changes (data binding listens for it).</summary>
        public event EventHandler CheckedIndexChanged;

        public ValueListItemsCollection Items { get; }

        public int CheckedIndex
        {
            get => _checkedIndex;
            set
            {
                if (value < -1 || Items.Count > 0 && value >= Items.Count) value = -1;
                if (value == _checkedIndex) return;
                _checkedIndex = value;
                SyncButtons();
                CheckedIndexChanged?.Invoke(this, EventArgs.Empty);
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public ValueListItem CheckedItem
        {
            get => _checkedIndex >= 0 && _checkedIndex < Items.Count ? Items[_checkedIndex] : null;
            set => CheckedIndex = value == null ? -1 : Items.IndexOf(value);
        }

        /// <summary>The checked item's DataValue; setting it checks the item with that DataValue.</summary>
        public object Value
        {
            get => CheckedItem?.DataValue;
            set => CheckedIndex = Items.IndexOfDataValue(value);
        }

        public new UIElementBorderStyle BorderStyle { get; set; }

        public Appearance Appearance { get; set; } = new Appearance();

        /// <summary>Where the first button sits.</summary>
        public Point ItemOrigin
        {
            get => _itemOrigin;
            set { _itemOrigin = value; Padding = new Padding(value.X, value.Y, 0, 0); }
        }

        private void RebuildButtons()
        {
            _rebuilding = true;
            try
            {
                SuspendLayout();
                while (Controls.Count > 0) Controls[0].Dispose();
                var flow = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoSize = true, WrapContents = true, Margin = Padding.Empty };
                for (int i = 0; i < Items.Count; i++)
                {
                    int index = i;
                    var button = new RadioButton { Text = Items[i].DisplayText, AutoSize = true, Margin = new Padding(0, 0, 12, 0), Tag = Items[i] };
                    button.CheckedChanged += (s, e) => { if (!_rebuilding && ((RadioButton)s).Checked) CheckedIndex = index; };
                    flow.Controls.Add(button);
                }
                Controls.Add(flow);
                if (_checkedIndex < 0 || _checkedIndex >= Items.Count)
                {
                    _checkedIndex = -1;
                    for (int i = 0; i < Items.Count; i++)
                        if (Items[i].CheckState == CheckState.Checked) { _checkedIndex = i; break; }
                }
                SyncButtons();
                ResumeLayout();
            }
            finally
            {
                _rebuilding = false;
            }
        }

        private void SyncButtons()
        {
            if (Controls.Count == 0) return;
            bool old = _rebuilding;
            _rebuilding = true;
            Control flow = Controls[0];
            for (int i = 0; i < flow.Controls.Count; i++)
                ((RadioButton)flow.Controls[i]).Checked = i == _checkedIndex;
            _rebuilding = old;
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
