// Stand-in for the vendor control library (not its code): the grid's layout: bands, value lists and settings.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.Serialization;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>The stand-in piece of the layout; 308_InfragisticsWin holds the other piece.</summary>
	public partial class UltraGridLayout : Infragistics.Shared.KeyedSubObjectBase, ICloneable, ISelectionStrategyProvider, ISerializable, IImageListProvider, Infragistics.Win.ISupportPresets
	{
		public AllowCardPrinting AllowCardPrinting { get; set; }
		public LoadStyle LoadStyle { get; set; }
		private readonly BandsCollection bands = new BandsCollection();
		private readonly ValueListsCollection valueLists = new ValueListsCollection();
		private UltraGridOverride @override = new UltraGridOverride();

		public UltraGridLayout()
		{
			this.bands.Layout = this;
			this.@override.Layout = this;
			this.bands.Add(new UltraGridBand());
			this.NoDataSourceMessageAppearance = new Appearance();
			this.Appearance = new Appearance();
		}

		/// <summary>ResizeAllColumns fits the columns to the grid, ExtendLastColumn widens the last one to its edge (a change shows at once); leaving ResizeAllColumns keeps the widths it gave the columns.</summary>
		public AutoFitStyle AutoFitStyle
		{
			get { return this.autoFitStyle; }
			set
			{
				if (this.autoFitStyle == AutoFitStyle.ResizeAllColumns && value != AutoFitStyle.ResizeAllColumns)
					foreach (UltraGridBand band in this.bands)
						foreach (UltraGridColumn column in band.Columns)
							if (column.ShownWidth > 0 && !column.Hidden)
								column.Width = column.Width;
				this.autoFitStyle = value;
				if (this.Grid != null)
					this.Grid.Invalidate();
			}
		}
		private AutoFitStyle autoFitStyle;

		/// <summary>The older switch for AutoFitStyle: true resizes all columns to fit.</summary>
		public bool AutoFitColumns
		{
			get { return this.AutoFitStyle == AutoFitStyle.ResizeAllColumns; }
			set { this.AutoFitStyle = value ? AutoFitStyle.ResizeAllColumns : AutoFitStyle.None; }
		}
		public BandExpansionIndicators BandExpansionIndicators { get; set; }

		/// <summary>The bands in display order: each band before its child bands, sibling bands by visible position.</summary>
		public UltraGridBand[] SortedBands
		{
			get
			{
				System.Collections.Generic.List<UltraGridBand> sorted = new System.Collections.Generic.List<UltraGridBand>();
				this.AddSortedBands(null, sorted);
				return sorted.ToArray();
			}
		}

		private void AddSortedBands(UltraGridBand parent, System.Collections.Generic.List<UltraGridBand> sorted)
		{
			System.Collections.Generic.List<UltraGridBand> children = new System.Collections.Generic.List<UltraGridBand>();
			foreach (UltraGridBand band in this.bands)
				if (band.ParentBand == parent)
					children.Add(band);
			// Of siblings at the same position, one given that place comes before one that only defaults to it; others keep the collection's order.
			children = System.Linq.Enumerable.ToList(System.Linq.Enumerable.ThenBy(System.Linq.Enumerable.OrderBy(children, b => b.VisiblePosition), b => !b.VisiblePositionSet));
			foreach (UltraGridBand band in children)
			{
				sorted.Add(band);
				this.AddSortedBands(band, sorted);
			}
		}

		public BandsCollection Bands
		{
			get { return this.bands; }
		}

		/// <summary>Takes the bands the designer defines.</summary>
		public BandsSerializer BandsSerializer
		{
			get { return new BandsSerializer(this); }
		}

		public ValueListsCollection ValueLists
		{
			get { return this.valueLists; }
		}

		public UltraGridOverride Override
		{
			get { return this.@override; }
		}

		/// <summary>The layout's appearance; a change of it redraws the grid.</summary>
		public Appearance Appearance
		{
			get { return this.appearance; }
			set { this.appearance = value; value.Changed += (sender, e) => { if (this.Grid != null) this.Grid.Invalidate(); }; }
		}
		private Appearance appearance;
		public AppearancesCollection Appearances { get; } = new AppearancesCollection();
		public Appearance CaptionAppearance { get; set; } = new Appearance();
		public UIElementBorderStyle BorderStyle { get; set; }
		public DefaultableBoolean CaptionVisible { get { return this.captionVisible; } set { this.captionVisible = value; if (this.Grid != null) this.Grid.Invalidate(); } }
		private DefaultableBoolean captionVisible;
		public GroupByBox GroupByBox { get; } = new GroupByBox();
		public EmptyRowSettings EmptyRowSettings { get { this.emptyRowSettings.Layout = this; return this.emptyRowSettings; } }
		private readonly EmptyRowSettings emptyRowSettings = new EmptyRowSettings();
		public int MaxColScrollRegions { get; set; }
		public int MaxRowScrollRegions { get; set; }
		public bool UseFixedHeaders { get { return this.useFixedHeaders; } set { this.useFixedHeaders = value; if (this.Grid != null) this.Grid.Invalidate(); } }
		private bool useFixedHeaders;
		public ScrollBounds ScrollBounds { get; set; }
		public ScrollStyle ScrollStyle { get; set; }
		/// <summary>How the bands show; OutlookGroupBy shows the group-by box and groups the rows by their band's group-by columns (a change shows at once).</summary>
		public ViewStyleBand ViewStyleBand
		{
			get { return this.viewStyleBand; }
			set
			{
				this.viewStyleBand = value;
				if (this.Grid != null)
					this.Grid.Invalidate();
			}
		}

		private ViewStyleBand viewStyleBand;
		/// <summary>SingleBand shows the top band's rows only (MultiBand, the default, their child rows too); setting it redraws the grid.</summary>
		public ViewStyle ViewStyle
		{
			get { return this.viewStyle; }
			set
			{
				this.viewStyle = value;
				if (this.Grid != null)
					this.Grid.Invalidate();
			}
		}

		private ViewStyle viewStyle = ViewStyle.MultiBand;
		/// <summary>Setting it redraws the grid's row connectors.</summary>
		public RowConnectorStyle RowConnectorStyle
		{
			get { return this.rowConnectorStyle; }
			set
			{
				this.rowConnectorStyle = value;
				if (this.Grid != null)
					this.Grid.Invalidate();
			}
		}
		private RowConnectorStyle rowConnectorStyle;
		public Infragistics.Win.UltraWinScrollBar.ScrollBarLook ScrollBarLook { get; set; } = new Infragistics.Win.UltraWinScrollBar.ScrollBarLook();
		/// <summary>The rows of the grid this layout belongs to.</summary>
		public RowsCollection Rows { get { return this.Grid.Rows; } }
		public UltraGrid Grid { get { return this.grid as UltraGrid; } set { this.grid = value; } }
		/// <summary>The grid or drop-down the layout belongs to.</summary>
		internal UltraGridBase grid;
		/// <summary>Auto-resizes the columns of each band (see UltraGridBand.PerformAutoResizeColumns).</summary>
		public void PerformAutoResizeColumns(bool sizeHiddenColumns, PerformAutoSizeType autoSizeType, AutoResizeColumnWidthOptions columnAutoSizeOptions)
		{
			this.PerformAutoResizeColumns(sizeHiddenColumns, autoSizeType);
		}
		public void PerformAutoResizeColumns(bool sizeHiddenColumns, PerformAutoSizeType autoSizeType)
		{
			foreach (UltraGridBand band in this.Bands)
				band.PerformAutoResizeColumns(sizeHiddenColumns, autoSizeType);
		}

		/// <summary>True for a copy of a layout made for printing or exporting; the stand-in grids export their display layout itself.</summary>
		public bool IsExportLayout { get; internal set; }
		public int InterBandSpacing { get { return this.interBandSpacing; } set { this.interBandSpacing = value; if (this.Grid != null) this.Grid.Invalidate(); } }
		private int interBandSpacing;
		/// <summary>The number of band levels shown; 0 for all.</summary>
		public int MaxBandDepth { get; set; }
		public System.Drawing.Color RowConnectorColor { get; set; }

		public System.Drawing.Color RowConnectorColorResolved
		{
			get { return this.RowConnectorColor.IsEmpty ? System.Drawing.SystemColors.ControlDark : this.RowConnectorColor; }
		}

		public RowConnectorStyle RowConnectorStyleResolved
		{
			get { return this.RowConnectorStyle == RowConnectorStyle.Default ? RowConnectorStyle.Dotted : this.RowConnectorStyle; }
		}

		public UltraGridUIElement UIElement { get { return this.uiElement ?? (this.uiElement = new UltraGridUIElement(this.Grid)); } }
		private UltraGridUIElement uiElement;

		/// <summary>The layout's appearance over a window-coloured background.</summary>
		public void ResolveLayoutAppearance(ref AppearanceData appData, ref AppearancePropFlags flags, bool ignoreOverrides)
		{
			AppearanceData.Merge(ref appData, this.Appearance, ref flags);
			AppearanceData.ResolveDefaults(ref appData, System.Drawing.SystemColors.Window, ref flags);
		}

		public UltraGridLayout(string key) : this()
		{
			this.Key = key;
		}

		/// <summary>The stand-in's own unscaled indent of group-by rows.</summary>
		private const int DEFAULT_UNSCALTED_GROUPBYROW_INDENT = 15;

		private CancelEventHandler embeddableEditor_BeforeHeaderEnterEditModeEventHandler;
		private EventHandler embeddableEditor_AfterHeaderEnterEditModeEventHandler;
		private BeforeExitEditModeEventHandler embeddableEditor_BeforeHeaderExitEditModeEventHandler;
		private EventHandler embeddableEditor_AfterHeaderExitEditModeEventHandler;
		private CancelEventHandler embeddableEditor_BeforeHeaderDropDownEventHandler;
		private EventHandler embeddableEditor_AfterHeaderCloseupEventHandler;
		private EventHandler embeddableEditor_HeaderSelectionChangedEventHandler;
		private bool forceExitEditOperationFlag;
		private bool cancellingEditOperationFlag;
		private EventArgs lastAutoSizeEditEventArgs;
		private Image cardExpansionImage;
		private Image cardExpansionImageInverse;
		private Image defaultDataErrorImage;
		private RowSelectorImages rowSelectorImages;

		/// <summary>The header being edited (or last edited).</summary>
		internal HeaderBase ActiveHeader { get; set; }

		internal EmbeddableUIElementBase EmbeddableElementBeingEdited { get; set; }

		internal bool HasRowSelectorImages
		{
			get { return this.rowSelectorImages != null; }
		}

		public RowSelectorImages RowSelectorImages
		{
			get { return this.rowSelectorImages ?? (this.rowSelectorImages = new RowSelectorImages()); }
		}

		/// <summary>No header editing engine in the stand-in: entering edit mode keeps nothing.</summary>
		internal void OnHeaderEditorBeforeEnterEditMode(object sender, CancelEventArgs e)
		{
		}

		internal void OnHeaderEditorAfterEnterEditMode(object sender, EventArgs e)
		{
		}

		internal void OnHeaderEditorBeforeExitEditMode(object sender, BeforeExitEditModeEventArgs e)
		{
		}

		/// <summary>No fonts are cached by the stand-in.</summary>
		internal void OnBaseFontChanged()
		{
		}

		/// <summary>The width of one side of the border style.</summary>
		internal int GetBorderThickness(UIElementBorderStyle borderStyle)
		{
			return DrawUtility.CalculateBorderWidths(borderStyle).Left;
		}

		/// <summary>Writes the layout's settings to the stream as XML: the auto-fit style, the row connector style, the override's cell padding, cell spacing, row sizing, cell click action and row and header appearances, the add-new box's state and appearance and, per band, its add button caption and each column's width (-1 while unset), hidden state and position, the band's column filters, its sorted and group-by columns and its summaries.</summary>
		public void Save(System.IO.Stream stream)
		{
			System.Xml.Linq.XElement root = new System.Xml.Linq.XElement("Layout", new System.Xml.Linq.XAttribute("AutoFitStyle", this.AutoFitStyle),
				new System.Xml.Linq.XAttribute("RowConnectorStyle", this.RowConnectorStyle), new System.Xml.Linq.XAttribute("CellPadding", this.Override.CellPadding),
				new System.Xml.Linq.XAttribute("CellSpacing", this.Override.CellSpacing), new System.Xml.Linq.XAttribute("RowSizing", this.Override.RowSizing),
				new System.Xml.Linq.XAttribute("CellClickAction", this.Override.CellClickAction), new System.Xml.Linq.XAttribute("AddNewBoxHidden", this.AddNewBox.Hidden),
				SaveAppearance("AddNewBox", this.AddNewBox.Appearance), SaveAppearance("Row", this.Override.RowAppearance), SaveAppearance("Header", this.Override.HeaderAppearance));
			foreach (UltraGridBand band in this.bands)
			{
				System.Xml.Linq.XElement bandElement = new System.Xml.Linq.XElement("Band", new System.Xml.Linq.XAttribute("Key", band.Key ?? string.Empty),
					new System.Xml.Linq.XAttribute("CardView", band.CardView), new System.Xml.Linq.XAttribute("CardStyle", band.CardSettings.Style), new System.Xml.Linq.XAttribute("AddButtonCaption", band.AddButtonCaption ?? string.Empty));
				foreach (UltraGridColumn column in band.Columns)
					bandElement.Add(new System.Xml.Linq.XElement("Column", new System.Xml.Linq.XAttribute("Key", column.Key),
						new System.Xml.Linq.XAttribute("Width", column.WidthSet ? column.Width : -1), new System.Xml.Linq.XAttribute("Hidden", column.Hidden),
						new System.Xml.Linq.XAttribute("VisiblePosition", column.Header.VisiblePosition)));
				SaveColumnFilters(band, bandElement);
				SaveSortsAndSummaries(band, bandElement);
				root.Add(bandElement);
			}
			new System.Xml.Linq.XDocument(root).Save(stream);
		}

		/// <summary>Saves the layout (the stand-in always writes every category it keeps).</summary>
		public void Save(System.IO.Stream stream, PropertyCategories propertyCategories)
		{
			this.Save(stream);
		}

		/// <summary>Loads the layout (the stand-in always reads every category it keeps).</summary>
		public void Load(System.IO.Stream stream, PropertyCategories propertyCategories)
		{
			this.Load(stream);
		}

		/// <summary>Saves the layout as XML (what Save writes).</summary>
		public void SaveAsXml(System.IO.Stream stream, PropertyCategories propertyCategories)
		{
			this.Save(stream);
		}

		/// <summary>Loads a layout that SaveAsXml wrote.</summary>
		public void LoadFromXml(System.IO.Stream stream, PropertyCategories propertyCategories)
		{
			this.Load(stream);
		}

		/// <summary>Reads one layout that Save wrote, from the stream's position to its end, and applies it to the bands and columns of the same keys.</summary>
		public void Load(System.IO.Stream stream)
		{
			// The stream may hold more after this layout (another save, or bytes of a longer one): only this layout, up to its closing tag, is read.
			byte[] end = System.Text.Encoding.UTF8.GetBytes("</Layout>");
			System.IO.MemoryStream saved = new System.IO.MemoryStream();
			for (int matched = 0, b; matched < end.Length && (b = stream.ReadByte()) >= 0; matched = b == end[matched] ? matched + 1 : b == end[0] ? 1 : 0)
				saved.WriteByte((byte)b);
			saved.Position = 0;
			System.Xml.Linq.XElement root = System.Xml.Linq.XDocument.Load(saved).Root;
			this.AutoFitStyle = (AutoFitStyle)Enum.Parse(typeof(AutoFitStyle), (string)root.Attribute("AutoFitStyle"));
			// The general settings (a layout saved without them keeps its own).
			if (root.Attribute("RowConnectorStyle") != null)
			{
				this.RowConnectorStyle = (RowConnectorStyle)Enum.Parse(typeof(RowConnectorStyle), (string)root.Attribute("RowConnectorStyle"));
				this.Override.CellPadding = (int)root.Attribute("CellPadding");
				this.Override.CellSpacing = (int)root.Attribute("CellSpacing");
				this.Override.RowSizing = (RowSizing)Enum.Parse(typeof(RowSizing), (string)root.Attribute("RowSizing"));
				this.Override.CellClickAction = (CellClickAction)Enum.Parse(typeof(CellClickAction), (string)root.Attribute("CellClickAction"));
			}
			if (root.Attribute("AddNewBoxHidden") != null)
			{
				this.AddNewBox.Hidden = (bool)root.Attribute("AddNewBoxHidden");
				LoadAppearance(root.Element("AddNewBox"), this.AddNewBox.Appearance);
				LoadAppearance(root.Element("Row"), this.Override.RowAppearance);
				LoadAppearance(root.Element("Header"), this.Override.HeaderAppearance);
			}
			foreach (System.Xml.Linq.XElement bandElement in root.Elements("Band"))
				foreach (UltraGridBand band in this.bands)
				{
					if ((band.Key ?? string.Empty) != (string)bandElement.Attribute("Key"))
						continue;
					if (bandElement.Attribute("CardView") != null)
					{
						band.CardView = (bool)bandElement.Attribute("CardView");
						band.CardSettings.Style = (CardStyle)Enum.Parse(typeof(CardStyle), (string)bandElement.Attribute("CardStyle"));
					}
					LoadColumnFilters(band, bandElement);
					LoadSortsAndSummaries(band, bandElement);
					if (bandElement.Attribute("AddButtonCaption") != null)
						band.AddButtonCaption = (string)bandElement.Attribute("AddButtonCaption") == string.Empty ? null : (string)bandElement.Attribute("AddButtonCaption");
					foreach (System.Xml.Linq.XElement columnElement in bandElement.Elements("Column"))
						foreach (UltraGridColumn column in band.Columns)
							if (column.Key == (string)columnElement.Attribute("Key"))
							{
								if ((int)columnElement.Attribute("Width") < 0)
									column.ResetWidth();
								else
									column.Width = (int)columnElement.Attribute("Width");
								column.Hidden = (bool)columnElement.Attribute("Hidden");
								column.Header.SetVisiblePosition((int)columnElement.Attribute("VisiblePosition"));
							}
				}
			if (this.Grid != null)
				this.Grid.Invalidate();
		}

		/// <summary>An appearance's colours and alpha settings.</summary>
		private static System.Xml.Linq.XElement SaveAppearance(string name, Appearance appearance)
		{
			return new System.Xml.Linq.XElement(name, new System.Xml.Linq.XAttribute("BackColor", appearance.BackColor.ToArgb()), new System.Xml.Linq.XAttribute("BackColorEmpty", appearance.BackColor.IsEmpty),
				new System.Xml.Linq.XAttribute("ForeColor", appearance.ForeColor.ToArgb()), new System.Xml.Linq.XAttribute("ForeColorEmpty", appearance.ForeColor.IsEmpty),
				new System.Xml.Linq.XAttribute("AlphaLevel", appearance.AlphaLevel), new System.Xml.Linq.XAttribute("BackColorAlpha", appearance.BackColorAlpha), new System.Xml.Linq.XAttribute("ImageBackgroundAlpha", appearance.ImageBackgroundAlpha));
		}

		private static void LoadAppearance(System.Xml.Linq.XElement saved, Appearance appearance)
		{
			appearance.BackColor = (bool)saved.Attribute("BackColorEmpty") ? System.Drawing.Color.Empty : System.Drawing.Color.FromArgb((int)saved.Attribute("BackColor"));
			appearance.ForeColor = (bool)saved.Attribute("ForeColorEmpty") ? System.Drawing.Color.Empty : System.Drawing.Color.FromArgb((int)saved.Attribute("ForeColor"));
			appearance.AlphaLevel = (short)(int)saved.Attribute("AlphaLevel");
			appearance.BackColorAlpha = (Alpha)Enum.Parse(typeof(Alpha), (string)saved.Attribute("BackColorAlpha"));
			appearance.ImageBackgroundAlpha = (Alpha)Enum.Parse(typeof(Alpha), (string)saved.Attribute("ImageBackgroundAlpha"));
		}

		/// <summary>Writes the band's column filters: how they combine, and each plain condition's column, operator and operand (with its type).</summary>
		private static void SaveColumnFilters(UltraGridBand band, System.Xml.Linq.XElement bandElement)
		{
			System.Xml.Linq.XElement filters = new System.Xml.Linq.XElement("ColumnFilters", new System.Xml.Linq.XAttribute("LogicalOperator", band.ColumnFilters.LogicalOperator));
			foreach (UltraGridColumn column in band.Columns)
			{
				ColumnFilter filter = band.ColumnFilters[column];
				foreach (FilterCondition condition in filter.FilterConditions)
					if (condition.GetType() == typeof(FilterCondition) && condition.CompareValue is IConvertible)
						filters.Add(new System.Xml.Linq.XElement("Condition", new System.Xml.Linq.XAttribute("Column", column.Key), new System.Xml.Linq.XAttribute("LogicalOperator", filter.LogicalOperator),
							new System.Xml.Linq.XAttribute("Operator", condition.ComparisionOperator), new System.Xml.Linq.XAttribute("Type", condition.CompareValue.GetType().FullName),
							new System.Xml.Linq.XAttribute("Value", Convert.ToString(condition.CompareValue, System.Globalization.CultureInfo.InvariantCulture))));
			}
			bandElement.Add(filters);
		}

		/// <summary>Replaces the band's column filters with the saved ones (a layout saved without filters keeps the band's).</summary>
		private static void LoadColumnFilters(UltraGridBand band, System.Xml.Linq.XElement bandElement)
		{
			System.Xml.Linq.XElement filters = bandElement.Element("ColumnFilters");
			if (filters == null)
				return;
			band.ColumnFilters.ClearAllFilters();
			band.ColumnFilters.LogicalOperator = (FilterLogicalOperator)Enum.Parse(typeof(FilterLogicalOperator), (string)filters.Attribute("LogicalOperator"));
			foreach (System.Xml.Linq.XElement condition in filters.Elements("Condition"))
			{
				if (!band.Columns.Exists((string)condition.Attribute("Column")))
					continue;
				ColumnFilter filter = band.ColumnFilters[(string)condition.Attribute("Column")];
				filter.LogicalOperator = (FilterLogicalOperator)Enum.Parse(typeof(FilterLogicalOperator), (string)condition.Attribute("LogicalOperator"));
				Type type = Type.GetType((string)condition.Attribute("Type")) ?? typeof(string);
				object value = Convert.ChangeType((string)condition.Attribute("Value"), type, System.Globalization.CultureInfo.InvariantCulture);
				filter.FilterConditions.Add((FilterComparisionOperator)Enum.Parse(typeof(FilterComparisionOperator), (string)condition.Attribute("Operator")), value);
			}
		}

		/// <summary>Writes the band's sorted columns in their order (key, direction, grouping) and its summaries (key, type, source and position columns, position, formula and display format).</summary>
		private static void SaveSortsAndSummaries(UltraGridBand band, System.Xml.Linq.XElement bandElement)
		{
			System.Xml.Linq.XElement sorted = new System.Xml.Linq.XElement("SortedColumns");
			foreach (UltraGridColumn column in band.SortedColumns)
				sorted.Add(new System.Xml.Linq.XElement("SortedColumn", new System.Xml.Linq.XAttribute("Key", column.Key),
					new System.Xml.Linq.XAttribute("Descending", column.SortIndicator == SortIndicator.Descending), new System.Xml.Linq.XAttribute("GroupBy", column.IsGroupByColumn)));
			System.Xml.Linq.XElement summaries = new System.Xml.Linq.XElement("Summaries");
			foreach (SummarySettings summary in band.Summaries)
				summaries.Add(new System.Xml.Linq.XElement("Summary", summary.Key == null ? null : new System.Xml.Linq.XAttribute("Key", summary.Key), new System.Xml.Linq.XAttribute("SummaryType", summary.SummaryType),
					summary.SourceColumn == null ? null : new System.Xml.Linq.XAttribute("SourceColumn", summary.SourceColumn.Key), new System.Xml.Linq.XAttribute("SummaryPosition", summary.SummaryPosition),
					summary.SummaryPositionColumn == null ? null : new System.Xml.Linq.XAttribute("SummaryPositionColumn", summary.SummaryPositionColumn.Key),
					summary.Formula == null ? null : new System.Xml.Linq.XAttribute("Formula", summary.Formula), summary.DisplayFormat == null ? null : new System.Xml.Linq.XAttribute("DisplayFormat", summary.DisplayFormat)));
			bandElement.Add(sorted, summaries);
		}

		/// <summary>Replaces the band's sorted columns and summaries with the saved ones (a layout saved without them keeps the band's).</summary>
		private static void LoadSortsAndSummaries(UltraGridBand band, System.Xml.Linq.XElement bandElement)
		{
			if (bandElement.Element("SortedColumns") == null)
				return;
			band.SortedColumns.Clear();
			foreach (System.Xml.Linq.XElement sorted in bandElement.Element("SortedColumns").Elements("SortedColumn"))
				if (band.Columns.Exists((string)sorted.Attribute("Key")))
					band.SortedColumns.Add((string)sorted.Attribute("Key"), (bool)sorted.Attribute("Descending"), (bool)sorted.Attribute("GroupBy"));
			band.Summaries.Clear();
			foreach (System.Xml.Linq.XElement saved in bandElement.Element("Summaries").Elements("Summary"))
			{
				string source = (string)saved.Attribute("SourceColumn"), position = (string)saved.Attribute("SummaryPositionColumn");
				if (source != null && !band.Columns.Exists(source) || position != null && !band.Columns.Exists(position))
					continue;
				SummarySettings summary = band.Summaries.Add((SummaryType)Enum.Parse(typeof(SummaryType), (string)saved.Attribute("SummaryType")), source == null ? null : band.Columns[source],
					(SummaryPosition)Enum.Parse(typeof(SummaryPosition), (string)saved.Attribute("SummaryPosition")));
				summary.Band = band;
				summary.Key = (string)saved.Attribute("Key");
				summary.SummaryPositionColumn = position == null ? null : band.Columns[position];
				summary.Formula = (string)saved.Attribute("Formula");
				summary.DisplayFormat = (string)saved.Attribute("DisplayFormat");
			}
		}

		/// <summary>A shallow copy, except that it has its own copy of the override's settings (so loading it back restores them).</summary>
		public object Clone()
		{
			UltraGridLayout clone = (UltraGridLayout)this.MemberwiseClone();
			clone.@override = new UltraGridOverride { Layout = clone };
			clone.Load(this, PropertyCategories.All);
			// The bands are shared with the copy; their sorted and group-by columns are copied as they are now.
			clone.sortedColumnsCopy = this.sortedColumnsCopy ?? new System.Collections.Generic.List<System.Collections.Generic.List<System.Tuple<string, bool, bool>>>(
				System.Linq.Enumerable.Select(System.Linq.Enumerable.Cast<UltraGridBand>(this.bands), b => System.Linq.Enumerable.ToList(System.Linq.Enumerable.Select(b.SortedColumns, c => System.Tuple.Create(c.Key, c.SortIndicator == SortIndicator.Descending, c.IsGroupByColumn)))));
			// So are their row layout, column filters and columns' captions, set widths, styles, positions and masks, and the add-new box's state.
			clone.bandsCopy = this.bandsCopy ?? System.Linq.Enumerable.ToList(System.Linq.Enumerable.Select(System.Linq.Enumerable.Cast<UltraGridBand>(this.bands), CopyBand));
			clone.addNewBox = new AddNewBox { Layout = clone, Hidden = this.AddNewBox.Hidden };
			return clone;
		}

		/// <summary>For a copy made by Clone, each band's settings (see CopyBand) when it was made.</summary>
		private System.Collections.Generic.List<System.Xml.Linq.XElement> bandsCopy;

		/// <summary>The band's row layout switch, column filters and each column's caption, width (-1 while unset), style, button display style, visible position and mask.</summary>
		private static System.Xml.Linq.XElement CopyBand(UltraGridBand band)
		{
			System.Xml.Linq.XElement copy = new System.Xml.Linq.XElement("Band", new System.Xml.Linq.XAttribute("UseRowLayout", band.UseRowLayout));
			foreach (UltraGridColumn column in band.Columns)
				copy.Add(new System.Xml.Linq.XElement("Column", new System.Xml.Linq.XAttribute("Key", column.Key), column.Header.Caption == null ? null : new System.Xml.Linq.XAttribute("Caption", column.Header.Caption),
					new System.Xml.Linq.XAttribute("Width", column.WidthSet ? column.Width : -1), new System.Xml.Linq.XAttribute("Style", column.Style), new System.Xml.Linq.XAttribute("ButtonDisplayStyle", column.ButtonDisplayStyle), new System.Xml.Linq.XAttribute("VisiblePosition", column.Header.VisiblePosition),
					column.MaskInput == null ? null : new System.Xml.Linq.XAttribute("MaskInput", column.MaskInput)));
			SaveColumnFilters(band, copy);
			return copy;
		}

		/// <summary>For a copy made by Clone, each band's sorted columns (key, descending, group-by) when it was made.</summary>
		private System.Collections.Generic.List<System.Collections.Generic.List<System.Tuple<string, bool, bool>>> sortedColumnsCopy;

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			info.AddValue("Key", this.Key);
		}
		/// <summary>A change to its settings draws the grid again.</summary>
		public Appearance NoDataSourceMessageAppearance
		{
			get { return this.noDataSourceMessageAppearance; }
			set { this.noDataSourceMessageAppearance = value; value.Changed += (sender, e) => { if (this.Grid != null) this.Grid.Invalidate(); }; }
		}
		private Appearance noDataSourceMessageAppearance;
		public DefaultableBoolean NoDataSourceMessageEnabled { get; set; }
		public string NoDataSourceMessageText { get { return this.noDataSourceMessageText; } set { this.noDataSourceMessageText = value; if (this.Grid != null) this.Grid.Invalidate(); } }
		private string noDataSourceMessageText;
		public AddNewBox AddNewBox { get { return this.addNewBox ?? (this.addNewBox = new AddNewBox { Layout = this }); } }
		private AddNewBox addNewBox;
		public ColScrollRegionsCollection ColScrollRegions { get { return this.colScrollRegions ?? (this.colScrollRegions = new ColScrollRegionsCollection(this.Grid != null ? this.Grid.ActiveColScrollRegion : new ColScrollRegion())); } }
		private ColScrollRegionsCollection colScrollRegions;
		/// <summary>Takes the settings of the layout's Override (each settable value, appearances as copies), its auto-fit style, caption visibility and add-new box's state from the other layout, and for a copy made by Clone its bands' settings.</summary>
		public void Load(UltraGridLayout layout, PropertyCategories propertyCategories)
		{
			if (layout == null || layout.Override == this.Override)
				return;
			foreach (System.Reflection.PropertyInfo property in typeof(UltraGridOverride).GetProperties())
				if (property.CanRead && property.CanWrite && property.GetIndexParameters().Length == 0)
				{
					// An appearance is copied, so that changing it later changes only this layout.
					object value = property.GetValue(layout.Override, null);
					property.SetValue(this.Override, value is Appearance ? ((Appearance)value).Clone() : value, null);
				}
			// A copy made by Clone puts the bands' sorted and group-by columns back as they were.
			for (int i = 0; layout.sortedColumnsCopy != null && i < layout.sortedColumnsCopy.Count && i < this.bands.Count; i++)
			{
				UltraGridBand band = this.bands[i];
				band.SortedColumns.Clear();
				foreach (System.Tuple<string, bool, bool> sorted in layout.sortedColumnsCopy[i])
					if (band.Columns.Exists(sorted.Item1))
						band.SortedColumns.Add(sorted.Item1, sorted.Item2, sorted.Item3);
			}
			this.AutoFitStyle = layout.AutoFitStyle;
			this.CaptionVisible = layout.CaptionVisible;
			this.AddNewBox.Hidden = layout.AddNewBox.Hidden;
			for (int i = 0; layout.bandsCopy != null && i < layout.bandsCopy.Count && i < this.bands.Count; i++)
			{
				UltraGridBand band = this.bands[i];
				band.UseRowLayout = (bool)layout.bandsCopy[i].Attribute("UseRowLayout");
				LoadColumnFilters(band, layout.bandsCopy[i]);
				foreach (System.Xml.Linq.XElement saved in layout.bandsCopy[i].Elements("Column"))
				{
					if (!band.Columns.Exists((string)saved.Attribute("Key")))
						continue;
					UltraGridColumn column = band.Columns[(string)saved.Attribute("Key")];
					column.Header.Caption = (string)saved.Attribute("Caption");
					if ((int)saved.Attribute("Width") < 0)
						column.ResetWidth();
					else
						column.Width = (int)saved.Attribute("Width");
					column.Style = (ColumnStyle)Enum.Parse(typeof(ColumnStyle), (string)saved.Attribute("Style"));
					column.ButtonDisplayStyle = (ButtonDisplayStyle)Enum.Parse(typeof(ButtonDisplayStyle), (string)saved.Attribute("ButtonDisplayStyle"));
					column.MaskInput = (string)saved.Attribute("MaskInput");
					column.Header.SetVisiblePosition((int)saved.Attribute("VisiblePosition"));
				}
			}
		}
	}
}
