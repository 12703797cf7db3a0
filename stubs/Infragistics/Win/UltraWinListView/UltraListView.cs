// Stand-in for the Infragistics WinForms controls (no package is served).
// Infragistics.Win.UltraWinListView: a list view whose items carry a key (here the full path of a file).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
    public enum UltraListViewStyle { Details = 0, List, Icons, Thumbnails, Tiles }

    /// <summary>One item: its key, shown value and image.</summary>
    public class UltraListViewItem
    {
        private readonly AppearanceHost _appearance;
        private object _value;

        public UltraListViewItem(object value, object[] subItemValues)
        {
            Item = new ListViewItem { Tag = this };
            Value = value;
            if (subItemValues != null)
                foreach (object sub in subItemValues) Item.SubItems.Add(sub?.ToString() ?? string.Empty);
            _appearance = new AppearanceHost(null, a => Owner?.SetItemImage(this, a.GetImage()));
        }

        internal ListViewItem Item { get; }
        internal UltraListView Owner { get; set; }

        public string Key { get => Item.Name; set => Item.Name = value; }

        public object Value
        {
            get => _value;
            set { _value = value; Item.Text = value?.ToString() ?? string.Empty; }
        }

        public Appearance Appearance { get => _appearance.Value; set => _appearance.Value = value; }
    }

    /// <summary>The items of an <see cref="UltraListView"/>.</summary>
    public class UltraListViewItemsCollection : IEnumerable<UltraListViewItem>
    {
        private readonly UltraListView _owner;

        internal UltraListViewItemsCollection(UltraListView owner) { _owner = owner; }

        private ListView.ListViewItemCollection Base => _owner.BaseItems;

        public int Count => Base.Count;

        public UltraListViewItem this[int index] => (UltraListViewItem)Base[index].Tag;

        public UltraListViewItem Add(UltraListViewItem item)
        {
            item.Owner = _owner;
            Base.Add(item.Item);
            _owner.SetItemImage(item, item.Appearance.GetImage());
            return item;
        }

        public void Clear() => Base.Clear();

        public IEnumerator<UltraListViewItem> GetEnumerator()
        {
            foreach (ListViewItem item in Base) yield return (UltraListViewItem)item.Tag;
        }

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>Settings shared by all items.</summary>
    public class UltraListViewItemSettings
    {
        private readonly UltraListView _owner;
        private Image _defaultImage;

        internal UltraListViewItemSettings(UltraListView owner) { _owner = owner; }

        /// <summary>The image of items that have none of their own.</summary>
        public Image DefaultImage
        {
            get => _defaultImage;
            set { _defaultImage = value; _owner.SetDefaultImage(value); }
        }
    }

    /// <summary>Settings of the List view.</summary>
    public class UltraListViewListSettings
    {
        /// <summary>
        /// Nothing in this stub reads MultiColumn, so setting it changes nothing; in Infragistics
        /// it sets whether the List view lays items out in several columns.
        /// </summary>
        public bool MultiColumn { get; set; } = true;
    }

    /// <summary>A list of items, each with a key, a text and an optional image.</summary>
    public class UltraListView : ListView, ISupportInitialize
    {
        private UltraListViewStyle _view;

        public UltraListView()
        {
            Items = new UltraListViewItemsCollection(this);
            ItemSettings = new UltraListViewItemSettings(this);
            SmallImageList = new ImageList { ColorDepth = ColorDepth.Depth32Bit };
            base.View = System.Windows.Forms.View.List;
        }

        internal ListViewItemCollection BaseItems => base.Items;

        public new UltraListViewItemsCollection Items { get; }

        public UltraListViewItemSettings ItemSettings { get; }

        public UltraListViewListSettings ViewSettingsList { get; } = new UltraListViewListSettings();

        public new UltraListViewStyle View
        {
            get => _view;
            set
            {
                _view = value;
                // Thumbnails maps to the plain LargeIcon view in this stub, so items show their
                // list images rather than the thumbnails Infragistics draws for that style.
                base.View = value == UltraListViewStyle.Details ? System.Windows.Forms.View.Details
                    : value == UltraListViewStyle.Icons || value == UltraListViewStyle.Thumbnails ? System.Windows.Forms.View.LargeIcon
                    : value == UltraListViewStyle.Tiles ? System.Windows.Forms.View.Tile : System.Windows.Forms.View.List;
            }
        }

        internal void SetDefaultImage(Image image)
        {
            SmallImageList.Images.RemoveByKey("\0default");
            if (image != null) SmallImageList.Images.Add("\0default", image);
            foreach (ListViewItem item in base.Items)
                if (string.IsNullOrEmpty(item.ImageKey) || item.ImageKey == "\0default") item.ImageKey = image == null ? string.Empty : "\0default";
        }

        internal void SetItemImage(UltraListViewItem item, Image image)
        {
            if (item.Owner != this) return;
            string key = "\0item" + item.GetHashCode();
            SmallImageList.Images.RemoveByKey(key);
            if (image != null)
            {
                SmallImageList.Images.Add(key, image);
                item.Item.ImageKey = key;
            }
            else
            {
                item.Item.ImageKey = ItemSettings.DefaultImage == null ? string.Empty : "\0default";
            }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
