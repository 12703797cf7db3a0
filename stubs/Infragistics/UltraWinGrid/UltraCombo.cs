// Stand-in for the Infragistics grid (no package served).
// UltraCombo: a drop-down list of the items of its DataSource; Value is the chosen item.
using System;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>A ComboBox over a list; Value is the chosen list item, ValueChanged tells of a new choice.</summary>
    public class UltraCombo : ComboBox, ISupportInitialize
    {
        private object _dataSource;
        private bool _quiet;

        public UltraCombo()
        {
            base.DropDownStyle = ComboBoxStyle.DropDownList;
            DisplayLayout = new UltraGridLayout(null);
        }

        public UltraGridLayout DisplayLayout { get; }

        public CheckedListSettings CheckedListSettings { get; } = new CheckedListSettings();

        public new UltraComboStyle DropDownStyle
        {
            get => base.DropDownStyle == ComboBoxStyle.DropDownList ? UltraComboStyle.DropDownList : UltraComboStyle.DropDown;
            set => base.DropDownStyle = value == UltraComboStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown;
        }

        /// <summary>The list whose items are offered; setting it leaves nothing chosen and raises no ValueChanged.</summary>
        public new object DataSource
        {
            get => _dataSource;
            set
            {
                _dataSource = value;
                _quiet = true;
                try
                {
                    Items.Clear();
                    if ((value is IListSource source ? source.GetList() : value) is IEnumerable items)
                        foreach (object item in items) Items.Add(item);
                    SelectedIndex = -1;
                }
                finally
                {
                    _quiet = false;
                }
                UltraGridBand band = DisplayLayout.Bands[0];
                if (band.Columns.Count == 0) band.Columns.Add("Value");
            }
        }

        /// <summary>The chosen item, or Nothing. Setting it chooses the item equal to it (an enum item also matches its number).</summary>
        public object Value
        {
            get => SelectedIndex < 0 ? null : SelectedItem;
            set
            {
                int found = -1;
                for (int i = 0; i < Items.Count && found < 0; i++)
                    if (ValueListItem.ValuesEqual(Items[i], value)) found = i;
                SelectedIndex = found;
            }
        }

        public event EventHandler ValueChanged;

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            if (!_quiet) ValueChanged?.Invoke(this, EventArgs.Empty);
        }

        void ISupportInitialize.BeginInit() { }

        void ISupportInitialize.EndInit() { }
    }
}
