/*
 * Holds a fixed catalog of string constants that pair release version labels with the names of
 * features and sub-features introduced in them. Each Version_ constant is followed by the feature
 * names of that release. Nothing here runs; the class only supplies compile-time values that other
 * code in the assembly can use as keys. Because the members are const, their values are inlined
 * wherever they are used, so a changed value only takes effect in code compiled against it.
 */
namespace Infragistics
{
	/// <summary>
	/// Static and internal, so it can't be instantiated and is visible only inside this assembly or
	/// to assemblies granted access to its internals.
	/// </summary>
	internal static class FeatureInfo
	{
		/// <summary>
		/// Version labels use a major.minor string form. The feature constants below it, up to the
		/// next Version_ constant, belong to that release by grouping only, since no code here
		/// links them.
		/// </summary>
		internal const string Version_9_2 = "9.2";
		internal const string FeatureName_CrossBandGrouping = "CrossBandGrouping";
		internal const string FeatureName_IDataErrorInfo = "IDataErrorInfo";
		internal const string FeatureName_FieldChooser = "FieldChooser";
		internal const string FeatureName_ClipboardSupport = "ClipboardSupport";
		/// <summary>
		/// The constant name ends in Event but its value does not, so any string comparison must
		/// use the value as written.
		/// </summary>
		internal const string FeatureName_DataValueChangedEvent = "DataValueChanged";
		internal const string FeatureName_FieldSizing = "FieldSizing";
		internal const string FeatureName_RecordFixing = "RecordFixing";
		internal const string FeatureName_ExcelExporter = "ExcelExporter";
		internal const string FeatureName_EnhancedGridView = "EnhancedGridView";

		internal const string Version_10_1 = "10.1";
		internal const string FeatureName_TilesPanel = "TilesPanel";
		internal const string FeatureName_SpinButtons = "SpinButtons";
		internal const string FeatureName_MiscDockManagerFeatures_10_1 = "MiscDockManager_10_1";
		internal const string FeatureName_CardView = "CardView";

		/// <summary>
		/// Versions 10.2, 16.2 and 17.1 are declared with no feature names following them.
		/// </summary>
		internal const string Version_10_2 = "10.2";

		internal const string Version_11_1 = "11.1";
		internal const string FeatureName_DatePicker = "DatePicker";
		internal const string FeatureName_CompactMonthView = "CompactMonthView";
		internal const string FeatureName_IGWord = "IGWord";
		internal const string FeatureName_WordWriter = "WordWriter";
		internal const string FeatureName_ExchangeConnector = "ExchangeConnector";

		internal const string Version_11_2 = "11.2";
		internal const string FeatureName_ExcelFiltering = "ExcelFiltering";
		internal const string FeatureName_ExcelAdditions = "ExcelAdditions";
		internal const string FeatureName_MultiColumnCombo = "MultiColumnCombo";
		internal const string FeatureName_ExcelShapesSupport = "ExcelShapesSupport";
		internal const string FeatureName_IGGrammar = "IGGrammer";

		internal const string Version_12_1 = "12.1";
		internal const string FeatureName_ExcelTables = "ExcelTables";
		internal const string FeatureName_ExcelCellFormats = "ExcelCellFormats";
		internal const string FeatureName_ExcelGetCellByName = "ExcelGetCellByName";

		internal const string Version_12_2 = "12.2";
		internal const string FeatureName_XamGantt = "XamGantt";
		/// <summary>
		/// SubFeatureName constants name parts of a feature rather than a whole feature, and which
		/// feature they belong to is implied only by their position under its version.
		/// </summary>
		internal const string SubFeatureName_Notifications = "Notifications";

		internal const string Version_13_1 = "13.1";
		internal const string FeatureName_Backstage = "Backstage";

		internal const string Version_13_2 = "13.2";
		internal const string FeatureName_RichTextEditor = "RichTextEditor";
		internal const string SubFeatureName_RichTextDocumentAdapters = "RichTextDocumentAdapters";
		internal const string SubFeatureName_RichTextThemeFonts = "RichTextThemeFonts";
		internal const string SubFeatureName_RichTextUnsupportedContent = "RichTextUnsupportedContent";
		internal const string FeatureName_ExcelHyperlinks = "ExcelHyperlinks";

		internal const string Version_14_1 = "14.1";
		/// <summary>
		/// Its value is distinct from FeatureName_Backstage, so the 2013 variant is a separate
		/// feature key.
		/// </summary>
		internal const string FeatureName_Backstage_2013 = "Backstage_2013";
		internal const string FeatureName_HtmlSerialization = "HtmlSerialization";
		internal const string FeatureName_RecordNumbering = "RecordNumbering";
		internal const string FeatureName_SelectedDataItems = "SelectedDataItems";
		internal const string FeatureName_TabItemAreaToolbar = "TabItemAreaToolbar";

		internal const string Version_14_2 = "14.2";
		internal const string FeatureName_CustomizableTabStop = "CustomizableTabStop";
		internal const string FeatureName_EditorSpecificFields = "EditorSpecificFields";
		internal const string FeatureName_ExcelProtection = "ExcelProtection";

		internal const string Version_15_1 = "15.1";
		internal const string FeatureName_TreeGrid = "TreeGrid";
		internal const string FeatureName_GridResizingArea = "GridResizingArea";
		internal const string FeatureName_WordBulletLists = "WordBulletLists";

		internal const string Version_15_2 = "15.2";
		internal const string FeatureName_DataValidation = "DataValidation";
		internal const string FeatureName_BusyIndicator = "BusyIndicator";

		internal const string Version_16_1 = "16.1";
		internal const string FeatureName_CrossFieldFiltering = "CrossFieldFiltering";
		internal const string FeatureName_FieldGrouping = "FieldGrouping";
		internal const string FeatureName_TabDragging = "TabDragging";
		internal const string FeatureName_PropertyGridDataTemplateSelector = "PropertyGridDataTemplateSelector";

		internal const string Version_16_2 = "16.2";

		internal const string Version_17_1 = "17.1";

		internal const string Version_18_1 = "18.1";
		internal const string FeatureName_MergedCell = "MergedCell";
		internal const string FeatureName_ConditionalFormatting = "ConditionalFormatting";
		internal const string FeatureName_Spreadsheet = "Spreadsheet";
		/// <summary>
		/// The values of this and the next constant drop the Spreadsheet prefix of their names, so
		/// the stored strings are just Tables and FilterSort.
		/// </summary>
		internal const string FeatureName_SpreadsheetTables = "Tables";
		internal const string FeatureName_SpreadsheetFilterSort = "FilterSort";
		internal const string FeatureName_WorksheetSortFilter = "WorksheetSortFilter";

		internal const string Version_18_2 = "18.2";
		/// <summary>
		/// The 18.2 group mixes feature names with two sub-feature names at its end.
		/// </summary>
		internal const string FeatureName_Excel = "Excel";
		internal const string FeatureName_Charts = "Charts";
		internal const string FeatureName_Sparklines = "Sparklines";
		internal const string FeatureName_SpreadsheetTopOrBottomDialog = "SpreadsheetTopOrBottomDialog";
		internal const string FeatureName_SpreadsheetSortDialog = "SpreadsheetSortDialog";
		internal const string SubFeatureName_Trendlines = "Trendlines";
		internal const string SubFeatureName_DataPoints = "DataPoints";
	}
}
