namespace Infragistics
{
	/// <summary>
	/// Holds only compile-time string constants, so the class never needs to be created and has no
	/// state. Because these are const rather than static readonly, their values are copied into
	/// every caller in this assembly at build time, so changing a value takes effect only after
	/// those callers are rebuilt. Each FeatureName_ or SubFeatureName_ value is a lookup key for
	/// localized popup and splash screen text. That makes the exact string, including its spaces
	/// and underscores, the contract: renaming the C# identifier is harmless, but editing the
	/// string breaks the match with any text stored under the old key.
	/// </summary>
	internal static class FeatureInfo
	{
		#region Definitions

		/// <summary>
		/// A version marker is a plain "major.minor" string. The feature constants that follow it,
		/// up to the next Version_ constant, are grouped under this release only by where they
		/// appear in the file. The code does not link a feature to its version in any other way, so
		/// a new feature must be added under the correct marker.
		/// </summary>
		internal const string Version_9_2 = "9.2";

		// UltraGrid
		internal const string FeatureName_ColumnMovingIndicators							// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "ColumnMovingIndicators";							// Name used to add localized text to popups / splash screen etc

		// UltraWinGrid
		internal const string FeatureName_ControlContainerEditor							// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "ControlContainerEditor";							// Name used to add localized text to popups / splash screen etc

		// UltraWinGrid
		internal const string FeatureName_RowSelectorStateSpecificImages					// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "RowSelectorStateSpecificImages";					// Name used to add localized text to popups / splash screen etc

		// UltraWinMisc
		internal const string FeatureName_UltraTilePanel									// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "UltraTilePanel";									// Name used to add localized text to popups / splash screen etc

		// UltraWinSchedule
		internal const string FeatureName_UltraTimeLineView									// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "UltraTimeLineView";								// Name used to add localized text to popups / splash screen etc

		// UltraWinGrid
		internal const string FeatureName_CellActiveAppearance								// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "CellActiveAppearance";							// Name used to add localized text to popups / splash screen etc




		/// <summary>
		/// This marks the start of the 10.1 group. Constants that follow belong to this release
		/// until the next Version_ marker.
		/// </summary>
		internal const string Version_10_1 = "10.1";

		// UltraWinGrid
		internal const string FeatureName_AutoSuggestFilterMode								// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "AutoSuggestFilterMode";							// Name used to add localized text to popups / splash screen etc

		// UltraWinSchedule
		internal const string FeatureName_UltraGanttView									// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "UltraGanttView";									// Name used to add localized text to popups / splash screen etc

		// UltraWinMisc
		internal const string FeatureName_UltraSplitter										// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "UltraSplitter";									// Name used to add localized text to popups / splash screen etc

		// UltraWinMisc
		internal const string FeatureName_ActivityIndicator									// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "ActivityIndicator";									// Name used to add localized text to popups / splash screen etc

		// UltraWinMessageBox
		internal const string FeatureName_UltraMessageBox										// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "UltraMessageBox";									// Name used to add localized text to popups / splash screen etc

		// UltraWinGanttView
		internal const string SubFeatureName_UltraGanttView_TaskSettings					// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "TaskSettings";									// Name used to add localized text to popups / splash screen etc


		/// <summary>
		/// This marks the start of the 10.2 group. The identifier of a constant and its string
		/// value do not have to match, because only the string is used as the key.
		/// </summary>
		internal const string Version_10_2 = "10.2";

		// UltraWinGanttView
		internal const string FeatureName_UltraGanttView_TaskWorkingHourMode				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "UltraGanttView_TaskWorkingHourMode";					// Name used to add localized text to popups / splash screen etc

		// UltraWinFormManager
		internal const string FeatureName_UltraFormManager				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "UltraGridWordWriter";					// Name used to add localized text to popups / splash screen etc

		// UltraDataGridRuntimeStyleRepository
		internal const string FeatureName_RuntimeDialogRestyling				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "RuntimeDialogRestyling";					// Name used to add localized text to popups / splash screen etc

		// UltraWinGridEditors
		internal const string FeatureName_TimeSpanEditor				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "TimeSpanEditor";					// Name used to add localized text to popups / splash screen etc


		/// <summary>
		/// This marks the start of the 10.3 group.
		/// </summary>
		internal const string Version_10_3 = "10.3";

		// UltraWinDock
		internal const string FeatureName_Office2010BackStage				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "Office2010BackStage";					// Name used to add localized text to popups / splash screen etc

		// UltraWinGridEditors
		internal const string FeatureName_Editors_WindowsMessages			// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "Editors_WindowsMessages";					// Name used to add localized text to popups / splash screen etc

		// UltraWinRibbon
		internal const string FeatureName_Office2010Ribbon					// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "Office2010Ribbon";					// Name used to add localized text to popups / splash screen etc



		/// <summary>
		/// This marks the start of the 11.1 group. Keys here use short forms such as "IGWord"
		/// exactly as written.
		/// </summary>
		internal const string Version_11_1 = "11.1";

		// UltraWordDocument
		internal const string FeatureName_IGWord				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "IGWord";					// Name used to add localized text to popups / splash screen etc

		// UltraWinGridWordWriter
		internal const string FeatureName_WinGridWordWriter				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "WinGridWordWriter";					// Name used to add localized text to popups / splash screen etc

		// UltraWinRibbon
		internal const string FeatureName_RibbonCustomizaton				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "RibbonCustomization";					// Name used to add localized text to popups / splash screen etc

		// UltraWinFormattedTextWriter
		internal const string FeatureName_FormattedTextWordWriter				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "FormattedTextWordWriter";					// Name used to add localized text to popups / splash screen etc

		// UltraWordDocument
		internal const string FeatureName_IGWordDOM				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "IGWordDOM";					// Name used to add localized text to popups / splash screen etc


		/// <summary>
		/// Several keys in this group contain spaces, such as "WinGrid Asynchronous Exporting".
		/// They are still keys rather than display text, so the spaces must stay exactly as written
		/// to keep matching their localized entries.
		/// </summary>
		internal const string Version_11_2 = "11.2";

		// UltraWinGridExcelExporter
		internal const string FeatureName_WinGridAsynchronousExporting				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "WinGrid Asynchronous Exporting";					// Name used to add localized text to popups / splash screen etc

		// Add / Update Management DLL
		internal const string FeatureName_ExcelAdditions				// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "ExcelAdditions";					// Name used to add localized text to popups / splash screen etc

		// UltraWinGridExcelExporter
		internal const string FeatureName_GanttViewCustomColumns			// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "GanttView Custom Columns";					// Name used to add localized text to popups / splash screen etc

		// UltraWinGridExcelExporter
		internal const string FeatureName_ExcelShapesSupport			// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "ExcelShapesSupport";					// Name used to add localized text to popups / splash screen etc

		// UltraWinGridExcelExporter
		internal const string FeatureName_IGGrammar			// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "IGGrammar";					// Name used to add localized text to popups / splash screen etc

		// UltraWinGridExcelExporter
		internal const string SubFeatureName_GanttViewCustomColumns_Sorting			// Should always be set to the item's English name (e.g. UltraGrid) and NOT the translated / localized version
				= "GanttView Custom Columns Sorting";					// Name used to add localized text to popups / splash screen etc



		/// <summary>
		/// From here on the trailing comments are left off. The values are still English lookup
		/// keys, and the rule stated on the earlier entries still applies.
		/// </summary>
		internal const string Version_12_1 = "12.1";

		// UltraWinGanttView
		internal const string FeatureName_GanttViewPrinting
				= "UltraGanttView Printing";

		// UltraWinGridExcelExporter
		internal const string FeatureName_WinGridExternalSummaryCalculations
				= "WinGrid External Summary Calculations";


		// Excel File Exporting
		internal const string FeatureName_ExcelTables
				= "ExcelTables";

		// Excel File Exporting
		internal const string FeatureName_ExcelCellFormats
				= "ExcelCellFormats";

		// Excel File Exporting
		internal const string FeatureName_ExcelGetCellByName
				= "ExcelGetCellByName";

		// UltraWinGridExcelExporter
		internal const string FeatureName_WinGridEmptyMessage
				= "WinGrid Empty Message";

		// UltraWinGridExcelExporter
		internal const string FeatureName_WinGridExternalFiltering
				= "WinGrid External Filtering";




		/// <summary>
		/// This marks the start of the 12.2 group, which holds a single feature.
		/// </summary>
		internal const string Version_12_2 = "12.2";

		// UltraWinGrid
		internal const string FeatureName_SetScrollBarHeightAndWidthImplementation = "Set ScrollBar Height and Width Implementation";


        /// <summary>
        /// Entries from this version on are written on a single line and drop the per-line key
        /// comments, but they still serve as lookup keys. Some values use spaces and others use
        /// underscores, and a new key must match its localized text entry exactly, whichever form
        /// that entry uses.
        /// </summary>
        internal const string Version_13_1 = "13.1";

        // Xpt
        internal const string FeatureName_TouchSupport = "Touch Support";

        // Xpt
        internal const string SubFeatureName_TouchSupport_WindowsTouchFriendlyMetrics = "Touch Friendly Metrics";

        // Xpt
        internal const string SubFeatureName_TouchSupport_Panning = "Panning";

        //UltraWinGridExcelExporter
        internal const string FeatureName_WinGridGroupByRowHotTracking = "WinGrid GroupByRow HotTracking";
        
        // UltraWinGridExcelExporter
        internal const string FeatureName_WinGridEmptyRowAlternateAppearance = "WinGrid EmptyRow Alternate Appearance";

        //UltraDayView
        internal const string FeatureName_GanttView_TimelineTaskPositioning = "GanttView_TimelineTaskPositioning";

        //UltraDayView
        internal const string FeatureName_DayView_ScrollableAllDayEventArea = "DayView_ScrollableAllDayEventArea";

        // DesktopAlert
        internal const string FeatureName_DesktopAlertOpenWindows = "DesktopAlert Open Windows";

        // UltraWinGridExcelExporter
        internal const string FeatureName_WinGrid_DataErrorInfo = "WinGrid_DataErrorInfo";

        // UltraWinGrid
        internal const string FeatureName_ValueList_AutoSuggestHighlightAppearance = "ValueList_AutoSuggestHighlightAppearance";

        /// <summary>
        /// This constant sits under the 13.1 version marker like the others above it, since
        /// membership in a release is shown only by its position after the nearest Version_
        /// constant. It has no grouping comment, so the component it belongs to is not recorded
        /// here.
        /// </summary>
        internal const string FeatureName_Label_AutoEllipsis = "Label AutoEllipsis";

		#endregion // Definitions
	}
}
