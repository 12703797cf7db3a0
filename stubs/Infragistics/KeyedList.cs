// Stand-in for the Infragistics WinForms controls (no package is served).
// A keyed list shared by the stand-in's collections (tools, tabs, panels, bands, columns, value lists ...).
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.StandIn.Internal
{
    /// <summary>
    /// An ordered list whose items can also be found by a string key (case-insensitive, as the
    /// Infragistics collections do). Derived collections hear of every change through OnInserted,
    /// OnRemoved and OnChanged.
    /// </summary>
    public class KeyedList<T> : IEnumerable<T>
    {
        private readonly List<T> _items = new List<T>();
        private readonly Func<T, string> _keyOf;

        public KeyedList() : this(null) { }

        public KeyedList(Func<T, string> keyOf)
        {
            _keyOf = keyOf ?? (item => (item as IKeyed)?.Key);
        }

        public int Count => _items.Count;

        public T this[int index] => _items[index];

        public T this[string key]
        {
            get
            {
                int i = IndexOf(key);
                if (i < 0) throw new KeyNotFoundException("Key not found: " + key);
                return _items[i];
            }
        }

        public int IndexOf(string key)
        {
            if (key == null) return -1;
            for (int i = 0; i < _items.Count; i++)
                if (string.Equals(_keyOf(_items[i]), key, StringComparison.OrdinalIgnoreCase)) return i;
            return -1;
        }

        public int IndexOf(T item) => _items.IndexOf(item);
        public bool Contains(T item) => _items.Contains(item);
        public bool Exists(string key) => IndexOf(key) >= 0;

        public T Add(T item)
        {
            Insert(_items.Count, item);
            return item;
        }

        public void AddRange(params T[] items)
        {
            if (items == null) return;
            foreach (T item in items) Add(item);
        }

        public void Insert(int index, T item)
        {
            _items.Insert(index, item);
            OnInserted(item);
            OnChanged();
        }

        public void Remove(T item)
        {
            if (_items.Remove(item))
            {
                OnRemoved(item);
                OnChanged();
            }
        }

        public void RemoveAt(int index)
        {
            T item = _items[index];
            _items.RemoveAt(index);
            OnRemoved(item);
            OnChanged();
        }

        public void Clear()
        {
            T[] old = _items.ToArray();
            _items.Clear();
            foreach (T item in old) OnRemoved(item);
            OnChanged();
        }

        /// <summary>Sorts the items in place (no change notification per item).</summary>
        public void Sort(Comparison<T> comparison)
        {
            _items.Sort(comparison);
            OnChanged();
        }

        public T[] ToArray() => _items.ToArray();

        protected virtual void OnInserted(T item) { }
        protected virtual void OnRemoved(T item) { }
        protected virtual void OnChanged() { }

        public IEnumerator<T> GetEnumerator() => _items.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => _items.GetEnumerator();
    }

    /// <summary>An item that a <see cref="KeyedList{T}"/> can find by its key.</summary>
    public interface IKeyed
    {
        string Key { get; }
    }
}
