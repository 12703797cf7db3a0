// Stand-in for the Infragistics WinForms controls (no package is served).
// ValueList: the data model of combos, option sets and grid drop-downs (DataValue + DisplayText items).
using System;
using System.Windows.Forms;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win
{
    /// <summary>One entry of a value list: the value stored, and the text shown.</summary>
    public class ValueListItem
    {
        private object _dataValue;
        private string _displayText;

        public ValueListItem() { }
        public ValueListItem(object dataValue) { _dataValue = dataValue; }
        public ValueListItem(object dataValue, string displayText) { _dataValue = dataValue; _displayText = displayText; }

        public object DataValue { get => _dataValue; set { _dataValue = value; Owner?.RaiseChanged(); } }

        /// <summary>The text shown; the DataValue's text when none was given.</summary>
        public string DisplayText
        {
            get => _displayText ?? _dataValue?.ToString() ?? string.Empty;
            set { _displayText = value; Owner?.RaiseChanged(); }
        }

        /// <summary>Checked marks the item an option set starts with.</summary>
        public CheckState CheckState { get; set; }

        internal ValueListItemsCollection Owner { get; set; }

        public override string ToString() => DisplayText;

        /// <summary>True when <paramref name="value"/> is this item's DataValue (numbers of any type compare by value).</summary>
        internal bool Matches(object value) => ValuesEqual(_dataValue, value);

        internal static bool ValuesEqual(object a, object b)
        {
            if (a == null || a is DBNull) return b == null || b is DBNull;
            if (b == null || b is DBNull) return false;
            if (a.Equals(b)) return true;
            if (IsNumeric(a) && IsNumeric(b))
            {
                try { return Convert.ToDecimal(a) == Convert.ToDecimal(b); }
                catch (Exception ex) when (ex is InvalidCastException || ex is OverflowException) { return false; }
            }
            return false;
        }

        private static bool IsNumeric(object o) => o is Enum || o is IConvertible c && c.GetTypeCode() >= TypeCode.SByte && c.GetTypeCode() <= TypeCode.Decimal;
    }

    /// <summary>The items of a <see cref="ValueList"/> or an option set.</summary>
    public class ValueListItemsCollection : KeyedList<ValueListItem>
    {
        public ValueListItemsCollection() : base(item => item.DataValue?.ToString()) { }

        /// <summary>Raised after any change of the items or of an item's value or text.</summary>
        internal event EventHandler Changed;

        public ValueListItem Add(object dataValue) => base.Add(new ValueListItem(dataValue));

        public ValueListItem Add(object dataValue, string displayText) => base.Add(new ValueListItem(dataValue, displayText));

        /// <summary>The index of the first item whose DataValue equals <paramref name="dataValue"/>, or -1.</summary>
        public int IndexOfDataValue(object dataValue)
        {
            for (int i = 0; i < Count; i++)
                if (this[i].Matches(dataValue)) return i;
            return -1;
        }

        internal void RaiseChanged() => Changed?.Invoke(this, EventArgs.Empty);

        protected override void OnInserted(ValueListItem item) => item.Owner = this;

        protected override void OnRemoved(ValueListItem item)
        {
            if (item.Owner == this) item.Owner = null;
        }

        protected override void OnChanged() => RaiseChanged();
    }

    /// <summary>A list of values to pick from, shown by their display texts.</summary>
    public class ValueList
    {
        private ValueListSortStyle _sortStyle;

        public ValueList() { ValueListItems = new ValueListItemsCollection(); ValueListItems.Changed += (s, e) => Changed?.Invoke(this, EventArgs.Empty); }

        public ValueList(int contextID) : this() { }

        /// <summary>Raised when the items, their order or their texts change.</summary>
        internal event EventHandler Changed;

        public string Key { get; set; }

        public ValueListItemsCollection ValueListItems { get; }

        /// <summary>Ascending or Descending sorts the items by their display text (now and after changes that a sort follows).</summary>
        public ValueListSortStyle SortStyle
        {
            get => _sortStyle;
            set
            {
                _sortStyle = value;
                Sort();
            }
        }

        /// <summary>The items in the order they are shown.</summary>
        internal void Sort()
        {
            if (_sortStyle == ValueListSortStyle.None) { Changed?.Invoke(this, EventArgs.Empty); return; }
            int sign = _sortStyle == ValueListSortStyle.Descending ? -1 : 1;
            ValueListItems.Sort((a, b) => sign * string.Compare(a.DisplayText, b.DisplayText, StringComparison.CurrentCultureIgnoreCase));
        }

        /// <summary>The item whose DataValue equals <paramref name="dataValue"/>, or Nothing.</summary>
        public ValueListItem FindByDataValue(object dataValue)
        {
            int i = ValueListItems.IndexOfDataValue(dataValue);
            return i < 0 ? null : ValueListItems[i];
        }

        public override string ToString() => Key ?? base.ToString();
    }

    /// <summary>The value lists of a grid layout, by key.</summary>
    public class ValueListsCollection : KeyedList<ValueList>
    {
        public ValueListsCollection() : base(list => list.Key) { }

        public ValueList Add(string key) => base.Add(new ValueList { Key = key });
    }
}
