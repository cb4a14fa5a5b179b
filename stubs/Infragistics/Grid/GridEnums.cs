// Stand-in for the grid control's enumerations (Infragistics.Win.UltraWinGrid): the values the project's
// forms set. Editability (Activation, AllowUpdate...), summaries and row types carry behaviour; the rest is stored.
using System;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinGrid
{
    public enum Activation { AllowEdit = 0, NoEdit = 1, ActivateOnly = 2, Disabled = 3 }
    public enum SelectType { Default = 0, None, Single, Extended, SingleAutoDrag, ExtendedAutoDrag }
    public enum CellClickAction { Default = 0, Edit, RowSelect, CellSelect, EditAndSelectText }
    public enum HeaderClickAction { Default = 0, Select, SortSingle, SortMulti, ExternalSortSingle, ExternalSortMulti }
    public enum ScrollStyle { Default = 0, Deferred, Immediate }
    public enum ScrollBounds { ScrollToLastItem = 0, ScrollToFill = 1 }
    public enum ViewStyleBand { Vertical = 0, Horizontal = 1, OutlookGroupBy = 2 }
    public enum ViewStyle { MultiBand = 0, SingleBand = 1 }
    public enum SummaryType { Average = 0, Count, Maximum, Minimum, Sum, Custom, Formula }
    [Flags]
    public enum SummaryDisplayAreas
    {
        Default = 0, None = 1, Top = 2, TopFixed = 4, Bottom = 8, BottomFixed = 16, InGroupByRows = 32,
        GroupByRowsFooter = 64, RootRowsFootersOnly = 128, HideDataRowFooters = 256
    }
    public enum SummaryPosition { Default = 0, Left, Center, Right, UseSummaryPositionColumn }
    public enum GroupBySummaryDisplayStyle { Default = 0, Text, SummaryCells, SummaryCellsAlwaysBelowDescription }
    public enum AllowRowSummaries { Default = 0, False, True, SingleSummary, BasedOnDataType, SingleSummaryBasedOnDataType }
    public enum AllowAddNew { Default = 0, No, Yes, TemplateOnBottom, TemplateOnTop, FixedAddRowOnTop, FixedAddRowOnBottom }
    public enum AllowColSwapping { Default = 0, NotAllowed, WithinBand, WithinGroup }
    public enum AllowColMoving { Default = 0, NotAllowed, WithinBand, WithinGroup }
    public enum AllowColSizing { Default = 0, None, Free, Synchronized }
    public enum FilterOperandDropDownItems { Default = 0, None }
    public enum FilterOperatorDefaultValue { Default = 0, Equals, NotEquals, LessThan, LessThanOrEqualTo, GreaterThan, GreaterThanOrEqualTo, Like, Match, NotLike, DoesNotMatch, StartsWith, DoesNotStartWith, EndsWith, DoesNotEndWith, Contains, DoesNotContain }
    public enum FilterUIType { Default = 0, HeaderIcons, FilterRow }
    public enum FilterOperatorLocation { Default = 0, WithOperand, AboveOperand, Hidden, WithInput }
    public enum RowConnectorStyle { Default = 0, None, Dotted, Dashed, Solid, Inset, Raised }
    public enum AutoFitStyle { None = 0, ResizeAllColumns, ExtendLastColumn }
    public enum UpdateMode { OnRowChangeOrLostFocus = 0, OnRowChange, OnCellChange, OnCellChangeOrLostFocus, OnUpdate }
    public enum TabNavigation { NextCell = 0, NextControl, NextControlOnLastCell }
    public enum SortIndicator { Default = 0, None, Ascending, Descending, Disabled }
    /// <summary>
    /// This stub declares only some column styles; the grid's own ColumnStyle has further ones,
    /// such as spin-editor and time styles.
    /// </summary>
    public enum ColumnStyle { Default = 0, Edit, CheckBox, Button, DateTime, DropDownCalendar, Color, Date, Image, URL, DropDown, DropDownList, Double, Integer, Currency }
    /// <summary>
    /// Only these actions are declared in this stub, whereas the grid's own UltraGridAction has
    /// many more, such as actions that expand and collapse rows and toggle selection.
    /// </summary>
    public enum UltraGridAction
    {
        ExitEditMode = 0, EnterEditMode, EnterEditModeAndDropdown, CommitRow, UndoCell, UndoRow,
        BelowCell, AboveCell, NextCell, PrevCell, NextRow, PrevRow, FirstRowInGrid, LastRowInGrid, DeleteRows
    }
    [Flags]
    public enum SpecialRowSeparator { Default = 0, None = 1, Headers = 2, FilterRow = 4, TemplateAddRow = 8, FixedRows = 16, SummaryRow = 32, GroupByRow = 64, GroupByRows = 64, All = 0x7e }
    public enum Scrollbars { Default = 0, None, Horizontal, Vertical, Both, Automatic }
    public enum MergedCellStyle { Default = 0, Never, Always, OnlyWhenSorted }
    public enum MergedCellEvaluationType { Default = 0, MergeSameValue, MergeSameText }
    public enum RowSelectorHeaderStyle { Default = 0, None, ExtendFirstColumn, SeparateElement, ColumnChooserButton, ColumnChooserButtonFixedSize }
    public enum RowSelectorNumberStyle { Default = 0, None, RowIndex, VisibleIndex, ListIndex }
    public enum HeaderPlacement { Default = 0, RepeatOnBreak, FixedOnTop, OncePerGroupedRowIsland, OncePerRowIsland }
    public enum HeaderCheckBoxVisibility { Default = 0, Never, Always, WhenUsingCheckEditor }
    public enum ShowBandLabels { Default = 0, None, All, PartialBands, IntermediateBandsOnly }
    public enum ButtonDisplayStyle { Default = 0, Always, OnMouseEnter, OnCellActivate, OnRowActivate }
    public enum GridRowType { DataRow = 0, GroupByRow = 1 }
    public enum RefreshRow { None = 0, RedrawRows, FireInitializeRow, ReloadData }
    public enum PerformAutoSizeType { None = 0, VisibleRows, AllRowsInBand }

    /// <summary>The grid's customizer of its own UI strings (stored, not shown).</summary>
    public static class Resources
    {
        private static readonly ResourceCustomizer customizer = new ResourceCustomizer();
        public static ResourceCustomizer Customizer { get { return customizer; } }
    }
}
