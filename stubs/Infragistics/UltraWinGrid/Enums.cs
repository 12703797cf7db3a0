// Stand-in for the Infragistics grid (no package served).
// The Infragistics.Win.UltraWinGrid enums that the project's files name.
namespace Infragistics.Win.UltraWinGrid
{
    public enum Activation { AllowEdit = 0, ActivateOnly, NoEdit, Disabled }

    public enum AllowAddNew { Default = 0, Yes, No, TemplateOnBottom, TemplateOnTop, TemplateOnTopWithTabRepeat, FixedAddRowOnTop, FixedAddRowOnBottom }

    public enum AllowColMoving { Default = 0, NotAllowed, WithinBand, WithinGroup }

    public enum AllowColSwapping { Default = 0, NotAllowed, WithinBand, WithinGroup }

    public enum AllowRowSummaries { Default = 0, False, True, SingleSummary, BasedOnDataType, SingleSummaryBasedOnDataType }

    public enum AutoFitStyle { None = 0, ResizeAllColumns, ExtendLastColumn }

    public enum CellClickAction { Default = 0, Edit, RowSelect, CellSelect, EditAndSelectText }

    public enum ColumnSizingArea { Default = 0, HeadersOnly, CellsOnly, EntireColumn }

    public enum ColumnStyle { Default = 0, Edit, EditButton, CheckBox, DropDown, DropDownList, DropDownValidate, Button, DropDownCalendar, Date, DateTime, Integer, Double, Currency }

    public enum EmptyRowStyle { AlignWithDataRows = 0, PrefixWithEmptyCell, ExtendFirstCell, HideRowSelector }

    public enum ExcludeFromColumnChooser { Default = 0, True, False }

    public enum FilterUIType { Default = 0, HeaderIcons, FilterRow }

    public enum HeaderClickAction { Default = 0, Select, SortSingle, SortMulti, ExternalSortSingle, ExternalSortMulti }

    /// <summary>What RowsCollection.Refresh does; FireInitializeRow raises InitializeRow for every row.</summary>
    public enum RefreshRow { None = 0, RefreshDisplay, ReloadData, FireInitializeRow }

    public enum RowLayoutStyle { None = 0, ColumnLayout, GroupLayout }

    public enum RowSelectorHeaderStyle { Default = 0, None, SeparateElement, ExtendFirstColumn, ColumnChooserButton, ColumnChooserButtonFixedSize }

    public enum RowSizing { Default = 0, Fixed, Free, Sychronized, AutoFixed, AutoFree }

    public enum ScrollBounds { ScrollToLastItem = 0, ScrollToFill }

    public enum ScrollStyle { Deferred = 0, Immediate }

    public enum SelectType { Default = 0, None, Single, Extended, SingleAutoDrag, ExtendedAutoDrag }

    public enum SortComparisonType { Default = 0, CaseSensitive, CaseInsensitive }

    public enum SortIndicator { None = 0, Ascending, Descending, Disabled }

    public enum UltraComboStyle { DropDown = 0, DropDownList }

    /// <summary>
    /// Actions for UltraGridBase.PerformAction. The stand-in acts on EnterEditMode and ExitEditMode;
    /// any other code (one caller passes a raw number) commits the cell being edited.
    /// </summary>
    public enum UltraGridAction { EnterEditMode = 0, ExitEditMode = 1, CommitRow = 2, UndoCell = 3, UndoRow = 4 }

    public enum ViewStyle { SingleBand = 0, MultiBand }

    public enum ViewStyleBand { Vertical = 0, Horizontal, OutlookGroupBy }
}
