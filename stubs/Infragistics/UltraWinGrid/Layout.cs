// Stand-in for the Infragistics grid (no package served).
// The grid's layout model: DisplayLayout, its Override, bands and columns. Column settings are
// kept here by key and pushed onto the DataGridView columns the grid builds from them.
using System;
using System.Drawing;
using System.Globalization;
using System.Xml;
using Infragistics.StandIn.Internal;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>DisplayLayout of an UltraGrid or UltraCombo: bands, columns, value lists, overrides.</summary>
    public class UltraGridLayout
    {
        private readonly UltraGridBase _grid;

        internal UltraGridLayout(UltraGridBase grid)
        {
            _grid = grid;
            Bands = new BandsCollection(this);
        }

        internal UltraGridBase Grid => _grid;

        public BandsCollection Bands { get; }

        /// <summary>The designer adds its bands here; it is the same collection as Bands.</summary>
        public BandsCollection BandsSerializer => Bands;

        public ValueListsCollection ValueLists { get; } = new ValueListsCollection();

        public UltraGridOverride Override { get; } = new UltraGridOverride();

        public GroupByBox GroupByBox { get; } = new GroupByBox();

        public AddNewBox AddNewBox { get; } = new AddNewBox();

        public EmptyRowSettings EmptyRowSettings { get; } = new EmptyRowSettings();

        public Appearance Appearance { get; set; } = new Appearance();

        public AutoFitStyle AutoFitStyle { get; set; }

        public UIElementBorderStyle BorderStyle { get; set; }

        public DefaultableBoolean CaptionVisible { get; set; }

        public int MaxColScrollRegions { get; set; }

        public int MaxRowScrollRegions { get; set; }

        public ScrollBounds ScrollBounds { get; set; }

        public ScrollStyle ScrollStyle { get; set; }

        public ViewStyle ViewStyle { get; set; }

        public ViewStyleBand ViewStyleBand { get; set; }

        /// <summary>The element of the whole grid, for hit tests (Nothing for a combo).</summary>
        public UltraGridUIElement UIElement => _grid == null ? null : new UltraGridUIElement(_grid, -1, -1);

        /// <summary>
        /// Writes the columns' order, width and hidden state (what the DataGridView can show) to an
        /// XML file.
        /// </summary>
        public void SaveAsXml(string fileName)
        {
            _grid?.ReadBackColumnLayout();
            var doc = new XmlDocument();
            XmlElement root = doc.CreateElement("UltraGridLayout");
            doc.AppendChild(root);
            foreach (UltraGridBand band in Bands)
                foreach (UltraGridColumn column in band.Columns)
                {
                    XmlElement e = doc.CreateElement("Column");
                    e.SetAttribute("Band", band.Key);
                    e.SetAttribute("Key", column.Key);
                    e.SetAttribute("VisiblePosition", column.Header.VisiblePosition.ToString(CultureInfo.InvariantCulture));
                    e.SetAttribute("Width", column.Width.ToString(CultureInfo.InvariantCulture));
                    e.SetAttribute("Hidden", column.Hidden ? "true" : "false");
                    root.AppendChild(e);
                }
            doc.Save(fileName);
        }

        /// <summary>Reads a file written by <see cref="SaveAsXml"/> and applies it to the columns it names.</summary>
        public void LoadFromXml(string fileName)
        {
            var doc = new XmlDocument();
            doc.Load(fileName);
            if (doc.DocumentElement == null || doc.DocumentElement.Name != "UltraGridLayout")
                throw new XmlException("Not a grid layout file: " + fileName);
            foreach (XmlElement e in doc.DocumentElement.GetElementsByTagName("Column"))
            {
                int b = Bands.IndexOf(e.GetAttribute("Band"));
                if (b < 0) continue;
                int c = Bands[b].Columns.IndexOf(e.GetAttribute("Key"));
                if (c < 0) continue;
                UltraGridColumn column = Bands[b].Columns[c];
                column.Header.VisiblePosition = int.Parse(e.GetAttribute("VisiblePosition"), CultureInfo.InvariantCulture);
                column.Width = int.Parse(e.GetAttribute("Width"), CultureInfo.InvariantCulture);
                column.Hidden = e.GetAttribute("Hidden") == "true";
            }
            _grid?.RebuildColumns();
        }
    }

    /// <summary>Grid-wide defaults. The stand-in acts on AllowAddNew, AllowDelete, AllowUpdate and RowSelectors.</summary>
    public class UltraGridOverride
    {
        public Appearance ActiveCellAppearance { get; set; }
        public Appearance ActiveRowAppearance { get; set; }
        public Appearance CardAreaAppearance { get; set; }
        public Appearance CellAppearance { get; set; }
        public Appearance GroupByRowAppearance { get; set; }
        public Appearance HeaderAppearance { get; set; }
        public Appearance RowAlternateAppearance { get; set; }
        public Appearance RowAppearance { get; set; }
        public Appearance TemplateAddRowAppearance { get; set; }
        public AllowAddNew AllowAddNew { get; set; }
        public AllowColMoving AllowColMoving { get; set; }
        public AllowColSwapping AllowColSwapping { get; set; }
        public DefaultableBoolean AllowDelete { get; set; }
        public DefaultableBoolean AllowRowFiltering { get; set; }
        public AllowRowSummaries AllowRowSummaries { get; set; }
        public DefaultableBoolean AllowUpdate { get; set; }
        public UIElementBorderStyle BorderStyleCell { get; set; }
        public UIElementBorderStyle BorderStyleRow { get; set; }
        public CellClickAction CellClickAction { get; set; }
        public int CellPadding { get; set; }
        public ColumnSizingArea ColumnSizingArea { get; set; }
        public FilterUIType FilterUIType { get; set; }
        public HeaderClickAction HeaderClickAction { get; set; }
        public HeaderStyle HeaderStyle { get; set; }
        public RowSelectorHeaderStyle RowSelectorHeaderStyle { get; set; }
        public DefaultableBoolean RowSelectors { get; set; }
        public RowSizing RowSizing { get; set; }
        public SelectType SelectTypeCell { get; set; }
        public SelectType SelectTypeCol { get; set; }
        public SelectType SelectTypeRow { get; set; }
    }

    public class GroupByBox
    {
        public Appearance Appearance { get; set; }
        public Appearance BandLabelAppearance { get; set; }
        public Appearance PromptAppearance { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public bool Hidden { get; set; }
    }

    public class AddNewBox
    {
        public Appearance Appearance { get; set; }
        public Appearance ButtonAppearance { get; set; }
        public bool Hidden { get; set; } = true;
    }

    public class EmptyRowSettings
    {
        public EmptyRowStyle Style { get; set; }
    }

    /// <summary>UltraCombo.CheckedListSettings (kept, not shown).</summary>
    public class CheckedListSettings
    {
        public string CheckStateMember { get; set; } = string.Empty;
    }

    /// <summary>The bands of a layout, by index or key.</summary>
    public class BandsCollection : KeyedList<UltraGridBand>
    {
        private readonly UltraGridLayout _layout;

        internal BandsCollection(UltraGridLayout layout) : base(b => b.Key) { _layout = layout; }

        /// <summary>The band at <paramref name="index"/>; band 0 is made on first use when none was added.</summary>
        public new UltraGridBand this[int index]
        {
            get
            {
                if (index == 0 && Count == 0) Add(new UltraGridBand("Band 0", -1));
                return base[index];
            }
        }

        protected override void OnInserted(UltraGridBand item) => item.Layout = _layout;
    }

    /// <summary>A band: the columns of one level of the bound data (the stand-in shows band 0).</summary>
    public class UltraGridBand
    {
        public UltraGridBand(string key, int parentIndex)
        {
            Key = key;
            ParentIndex = parentIndex;
            Columns = new ColumnsCollection(this);
        }

        public string Key { get; set; }

        internal int ParentIndex { get; }

        internal UltraGridLayout Layout { get; set; }

        public int Index => Layout == null ? 0 : Layout.Bands.IndexOf(this);

        public ColumnsCollection Columns { get; }

        public RowLayoutStyle RowLayoutStyle { get; set; }

        public string AddButtonCaption { get; set; }

        public string ScrollTipField { get; set; }

        public bool Hidden { get; set; }
    }

    /// <summary>The columns of a band, by index or key.</summary>
    public class ColumnsCollection : KeyedList<UltraGridColumn>
    {
        private readonly UltraGridBand _band;

        internal ColumnsCollection(UltraGridBand band) : base(c => c.Key) { _band = band; }

        /// <summary>Adds the designer's columns (passed as an Object array).</summary>
        public void AddRange(object[] columns)
        {
            foreach (object column in columns) Add((UltraGridColumn)column);
        }

        public UltraGridColumn Add(string key) => Add(new UltraGridColumn(key));

        protected override void OnInserted(UltraGridColumn item) => item.Band = _band;
    }

    /// <summary>
    /// A column of a band, bound to a data field of the same key or unbound. Its settings are
    /// pushed onto the grid's DataGridView column when there is one.
    /// </summary>
    public class UltraGridColumn
    {
        private bool _hidden;
        private int _width = 100;
        private Activation _cellActivation;
        private ValueList _valueList;

        public UltraGridColumn(string key)
        {
            Key = key;
            Header = new ColumnHeader(this);
        }

        /// <summary>An unbound column at <paramref name="nonBoundPosition"/> among the unbound ones.</summary>
        public UltraGridColumn(string key, int nonBoundPosition) : this(key) { }

        public UltraGridColumn(string key, int index, ValueList valueList, int sortIndex, SortIndicator sortIndicator, bool hidden) : this(key)
        {
            _valueList = valueList;
            SortIndicator = sortIndicator;
            _hidden = hidden;
        }

        public string Key { get; set; }

        public UltraGridBand Band { get; internal set; }

        /// <summary>The position in the band's Columns (also the position in each row's Cells).</summary>
        public int Index => Band == null ? -1 : Band.Columns.IndexOf(this);

        public ColumnHeader Header { get; }

        /// <summary>True when the column shows a field of the bound data.</summary>
        public bool IsBound { get; internal set; }

        /// <summary>Made by the grid for a field of its data (not one of the designer's columns); it goes when the data no longer has that field.</summary>
        internal bool FromData { get; set; }

        /// <summary>The type of the bound field (Object for an unbound column).</summary>
        public Type DataType { get; internal set; } = typeof(object);

        public bool Hidden
        {
            get => _hidden;
            set { _hidden = value; if (GridColumn != null) GridColumn.Visible = !value; }
        }

        public bool IsVisibleInLayout => !_hidden && (Band == null || !Band.Hidden);

        public int Width
        {
            get => _width;
            set
            {
                _width = value;
                if (GridColumn != null && value > 0)
                {
                    if (GridColumn.AutoSizeMode == System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill) GridColumn.FillWeight = value;
                    else GridColumn.Width = value;
                }
            }
        }

        /// <summary>ActivateOnly, NoEdit and Disabled make the column read-only.</summary>
        public Activation CellActivation
        {
            get => _cellActivation;
            set { _cellActivation = value; if (GridColumn != null) GridColumn.ReadOnly = value != Activation.AllowEdit; }
        }

        /// <summary>The drop-down list of the column: cells show the DisplayText of the item whose DataValue they hold.</summary>
        public ValueList ValueList
        {
            get => _valueList;
            set { _valueList = value; GridColumn?.DataGridView?.InvalidateColumn(GridColumn.Index); }
        }

        public ColumnStyle Style { get; set; }

        public AutoCompleteMode AutoCompleteMode { get; set; }

        public CellClickAction CellClickAction { get; set; }

        public ExcludeFromColumnChooser ExcludeFromColumnChooser { get; set; }

        /// <summary>The longest text the cell editor takes (0 = no limit).</summary>
        public int MaxLength { get; set; }

        public RowLayoutColumnInfo RowLayoutColumnInfo { get; } = new RowLayoutColumnInfo();

        public SortComparisonType SortComparisonType { get; set; }

        public SortIndicator SortIndicator { get; set; }

        /// <summary>The DataGridView column built for this column, or Nothing.</summary>
        internal System.Windows.Forms.DataGridViewColumn GridColumn { get; set; }

        public override string ToString() => Key;
    }

    /// <summary>A column's header: caption, tool tip and position.</summary>
    public class ColumnHeader
    {
        private readonly UltraGridColumn _column;
        private string _caption;
        private string _toolTipText;

        internal ColumnHeader(UltraGridColumn column) { _column = column; }

        public UltraGridColumn Column => _column;

        /// <summary>The header text (the column key when none is set).</summary>
        public string Caption
        {
            get => _caption ?? _column.Key;
            set { _caption = value; if (_column.GridColumn != null) _column.GridColumn.HeaderText = Caption; }
        }

        public string ToolTipText
        {
            get => _toolTipText;
            set { _toolTipText = value; if (_column.GridColumn != null) _column.GridColumn.ToolTipText = value ?? string.Empty; }
        }

        /// <summary>The column's place from the left; -1 when the designer gave none.</summary>
        public int VisiblePosition { get; set; } = -1;
    }

    /// <summary>Placement of a column in a row layout (kept, not shown).</summary>
    public class RowLayoutColumnInfo
    {
        public int OriginX { get; set; }
        public int OriginY { get; set; }
        public int SpanX { get; set; }
        public int SpanY { get; set; }
        public Size PreferredCellSize { get; set; }
    }
}
