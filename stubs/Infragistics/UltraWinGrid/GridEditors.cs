// Stand-in for the Infragistics grid (no package served).
// The grid's text cell and its two editors: a text box that is an EmbeddableTextBox (so the
// program's clipboard and text tools work on the cell being edited), and a drop-down of a
// column's ValueList that shows DisplayText and stores DataValue.
using System;
using System.ComponentModel;
using System.Globalization;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.StandIn.Internal
{
    /// <summary>Finds value list items and converts their values to a column's type.</summary>
    internal static class GridValues
    {
        /// <summary>The item whose DataValue equals <paramref name="value"/> (numbers by value, otherwise by text), or Nothing.</summary>
        public static ValueListItem Find(ValueList list, object value)
        {
            if (value == null || value is DBNull) return null;
            foreach (ValueListItem item in list.ValueListItems)
                if (ValueListItem.ValuesEqual(item.DataValue, value)
                    || (item.DataValue != null && string.Equals(item.DataValue.ToString(), value.ToString(), StringComparison.OrdinalIgnoreCase)))
                    return item;
            return null;
        }

        public static object ConvertTo(object value, Type type)
        {
            if (value == null || value is DBNull || type == null) return value;
            type = Nullable.GetUnderlyingType(type) ?? type;
            if (type.IsInstanceOfType(value)) return value;
            if (type.IsEnum) return value is string s ? Enum.Parse(type, s, true) : Enum.ToObject(type, value);
            return Convert.ChangeType(value, type, CultureInfo.CurrentCulture);
        }
    }

    /// <summary>A text cell; a column with a ValueList shows and edits it as a drop-down.</summary>
    internal class GridCell : DataGridViewTextBoxCell
    {
        private UltraGridColumn Column => OwningColumn?.Tag as UltraGridColumn;

        /// <summary>The type of the bound field, so that typed text and chosen items are converted to it.</summary>
        public override Type ValueType
        {
            get => Column != null && Column.IsBound ? Column.DataType : base.ValueType;
            set => base.ValueType = value;
        }

        public override Type EditType => Column?.ValueList != null ? typeof(GridComboBox) : typeof(GridEditTextBox);

        public override void InitializeEditingControl(int rowIndex, object initialFormattedValue, DataGridViewCellStyle dataGridViewCellStyle)
        {
            string text = initialFormattedValue as string ?? string.Empty;
            if (DataGridView.EditingControl is GridComboBox combo)
                combo.Fill(Column.ValueList, text);
            else if (DataGridView.EditingControl is GridEditTextBox box)
            {
                box.MaxLength = Column != null && Column.MaxLength > 0 ? Column.MaxLength : 32767;
                box.EditingControlFormattedValue = text;
            }
        }

        /// <summary>A chosen DisplayText becomes its item's DataValue, in the column's type.</summary>
        public override object ParseFormattedValue(object formattedValue, DataGridViewCellStyle cellStyle, TypeConverter formattedValueTypeConverter, TypeConverter valueTypeConverter)
        {
            ValueList list = Column?.ValueList;
            if (list == null) return base.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter);
            foreach (ValueListItem item in list.ValueListItems)
                if (item.DisplayText == formattedValue as string) return GridValues.ConvertTo(item.DataValue, ValueType);
            return Value;
        }
    }

    /// <summary>The text editor of a grid cell.</summary>
    internal class GridEditTextBox : EmbeddableTextBox, IDataGridViewEditingControl
    {
        private bool _quiet;

        public GridEditTextBox()
        {
            BorderStyle = BorderStyle.None;
        }

        public DataGridView EditingControlDataGridView { get; set; }

        public object EditingControlFormattedValue
        {
            get => Text;
            set
            {
                _quiet = true;
                Text = value?.ToString() ?? string.Empty;
                _quiet = false;
            }
        }

        public int EditingControlRowIndex { get; set; }

        public bool EditingControlValueChanged { get; set; }

        public Cursor EditingPanelCursor => Cursors.IBeam;

        public bool RepositionEditingControlOnValueChange => false;

        public void ApplyCellStyleToEditingControl(DataGridViewCellStyle style)
        {
            Font = style.Font;
            ForeColor = style.ForeColor;
            if (style.BackColor.A == 255) BackColor = style.BackColor;
        }

        public bool EditingControlWantsInputKey(Keys keyData, bool dataGridViewWantsInputKey)
        {
            switch (keyData & Keys.KeyCode)
            {
                case Keys.Left:
                case Keys.Right:
                case Keys.Home:
                case Keys.End:
                case Keys.Delete:
                case Keys.Back:
                    return true;
            }
            return !dataGridViewWantsInputKey;
        }

        public object GetEditingControlFormattedValue(DataGridViewDataErrorContexts context) => Text;

        public void PrepareEditingControlForEdit(bool selectAll)
        {
            Focus();
            if (selectAll) SelectAll();
            else SelectionStart = Text.Length;
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (_quiet) return;
            EditingControlValueChanged = true;
            (EditingControlDataGridView as UltraGridBase)?.EditorValueChanged();
        }
    }

    /// <summary>The drop-down editor of a cell whose column has a ValueList: lists the DisplayTexts.</summary>
    internal class GridComboBox : ComboBox, IDataGridViewEditingControl
    {
        private bool _quiet;

        public GridComboBox()
        {
            DropDownStyle = ComboBoxStyle.DropDownList;
        }

        public void Fill(ValueList list, string text)
        {
            _quiet = true;
            Items.Clear();
            foreach (ValueListItem item in list.ValueListItems) Items.Add(item.DisplayText);
            SelectedIndex = Items.IndexOf(text);
            _quiet = false;
        }

        public DataGridView EditingControlDataGridView { get; set; }

        public object EditingControlFormattedValue
        {
            get => SelectedItem as string ?? string.Empty;
            set
            {
                _quiet = true;
                SelectedIndex = Items.IndexOf(value as string ?? string.Empty);
                _quiet = false;
            }
        }

        public int EditingControlRowIndex { get; set; }

        public bool EditingControlValueChanged { get; set; }

        public Cursor EditingPanelCursor => Cursors.Default;

        public bool RepositionEditingControlOnValueChange => false;

        public void ApplyCellStyleToEditingControl(DataGridViewCellStyle style)
        {
            Font = style.Font;
        }

        public bool EditingControlWantsInputKey(Keys keyData, bool dataGridViewWantsInputKey)
        {
            switch (keyData & Keys.KeyCode)
            {
                case Keys.Up:
                case Keys.Down:
                case Keys.PageUp:
                case Keys.PageDown:
                case Keys.F4:
                    return true;
            }
            return !dataGridViewWantsInputKey;
        }

        public object GetEditingControlFormattedValue(DataGridViewDataErrorContexts context) => EditingControlFormattedValue;

        public void PrepareEditingControlForEdit(bool selectAll) => Focus();

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            if (_quiet) return;
            EditingControlValueChanged = true;
            (EditingControlDataGridView as UltraGridBase)?.EditorValueChanged();
        }
    }
}
