// Stand-in for the vendor control library (not its code): a grid column; a bound column reads and writes its field of each row's list object.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridColumn : Infragistics.Win.CalcEngine.IFormulaProvider
	{
		public FilterEvaluationTrigger FilterEvaluationTrigger { get; set; }
		public FilterOperatorLocation FilterOperatorLocation { get; set; }
		public FilterOperatorDropDownItems FilterOperatorDropDownItems { get; set; }
		public FilterOperatorDefaultValue FilterOperatorDefaultValue { get; set; }
		/// <summary>The merge settings redraw the grid when set.</summary>
		public MergedCellStyle MergedCellStyle { get { return this.mergedCellStyle; } set { this.mergedCellStyle = value; this.InvalidateGrid(); } }
		private MergedCellStyle mergedCellStyle;
		public MergedCellContentArea MergedCellContentArea { get { return this.mergedCellContentArea; } set { this.mergedCellContentArea = value; this.InvalidateGrid(); } }
		private MergedCellContentArea mergedCellContentArea;
		public MergedCellEvaluationType MergedCellEvaluationType { get { return this.mergedCellEvaluationType; } set { this.mergedCellEvaluationType = value; this.InvalidateGrid(); } }
		private MergedCellEvaluationType mergedCellEvaluationType;

		private void InvalidateGrid()
		{
			if (this.Band != null)
				this.Band.InvalidateGrid();
		}
		/// <summary>A change of the column's merged cell appearance redraws its grid.</summary>
		public Appearance MergedCellAppearance
		{
			get { return this.mergedCellAppearance ?? (this.MergedCellAppearance = new Appearance()); }
			set
			{
				this.mergedCellAppearance = value;
				if (value != null)
					value.Changed += (sender, e) => this.InvalidateGrid();
			}
		}
		private Appearance mergedCellAppearance;
		public DefaultableBoolean AllowRowFiltering { get; set; }
		private readonly ColumnHeader header = new ColumnHeader();

		internal UltraGridColumn(UltraGridBand band, string key, PropertyDescriptor property)
		{
			this.Band = band;
			this.Key = key;
			this.Property = property;
			this.header.Caption = key;
			this.header.Column = this;
		}

		/// <summary>A column the designer defines; it stays when the grid binds and shows the field of its key, if any.</summary>
		public UltraGridColumn(string key)
			: this(null, key, null)
		{
			this.IsDesignerColumn = true;
		}

		/// <summary>Like UltraGridColumn(key); the number is not used by the stand-in.</summary>
		public UltraGridColumn(string key, int index)
			: this(key)
		{
		}

		/// <summary>Like UltraGridColumn(key) with the designer's sort indicator (its band sorts by it once the column is added); the stand-in keeps the key and the indicator.</summary>
		public UltraGridColumn(string key, int index, object valueList, int sortIndex, SortIndicator sortIndicator, bool hidden)
			: this(key)
		{
			this.sortIndicator = sortIndicator;
		}

		/// <summary>The designer's list of sub-objects whose resources it applies; the stand-in only keeps it.</summary>
		public string ForceApplyResources { get; set; }

		/// <summary>Made by the designer (kept when the grid binds) rather than for a field.</summary>
		internal bool IsDesignerColumn { get; private set; }

		public UltraGridBand Band { get; internal set; }
		public string Key { get; private set; }

		public ColumnHeader Header
		{
			get { return this.header; }
		}

		public ColumnStyle Style { get; set; }
		public Infragistics.Win.UltraWinMaskedEdit.MaskMode MaskDisplayMode { get; set; }
		public Nullable Nullable { get; set; }
		public IValueList ValueList { get; set; }
		public AutoCompleteMode AutoCompleteMode { get; set; }
		public AutoSuggestFilterMode AutoSuggestFilterMode { get; set; }

		/// <summary>The field of the list objects this column shows (null for an unbound column).</summary>
		internal PropertyDescriptor Property { get; set; }

		/// <summary>A chaptered column is never shown. A change tells the grid's PropertyChanged listeners (its column choosers check it again).</summary>
		public bool Hidden { get { return this.hidden || this.IsChaptered; } set { this.hidden = value; this.NotifyChanged(PropertyIds.Hidden); } }
		private bool hidden;
		/// <summary>Whether the column hides while its group is collapsed (on unless set off).</summary>
		public bool HiddenWhenParentGroupCollapsed { get; set; } = true;
		public bool LockedWidth { get; set; }
		private int width = 100;
		/// <summary>
		/// The column's width: once set (by code, the designer, an auto-resize or a drag) the grid draws the column at it; until then
		/// the width the grid last showed it at. Setting it keeps the band's other shown columns at the widths they showed, unless the
		/// layout auto-fits its columns.
		/// </summary>
		public int Width
		{
			get { return this.WidthSet || this.ShownWidth <= 0 ? this.width : this.ShownWidth; }
			set
			{
				if (this.Band != null && !(this.Band.Layout != null && this.Band.Layout.AutoFitStyle == AutoFitStyle.ResizeAllColumns))
					foreach (UltraGridColumn other in this.Band.Columns)
						if (other != this && !other.WidthSet && other.ShownWidth > 0 && !other.Hidden)
						{
							other.width = other.ShownWidth;
							other.WidthSet = true;
						}
				this.width = value;
				this.WidthSet = true;
			}
		}
		internal bool WidthSet { get; private set; }
		/// <summary>The width the grid last laid the column out at while its width was unset (0: not yet laid out).</summary>
		internal int ShownWidth { get; set; }
		public int MinWidth { get; set; }
		public int MaxWidth { get; set; }
		/// <summary>Puts the width back to its default.</summary>
		public void ResetWidth()
		{
			this.width = 100;
			this.WidthSet = false;
			this.ShownWidth = 0;
		}
		public System.ComponentModel.Component EditorComponent { get; set; }

		/// <summary>The items of the column's editor component or control when it has a list (combo editor, option set), else null.</summary>
		internal ValueListItemsCollection EditorComponentItems
		{
			get
			{
				System.ComponentModel.Component editorComponent = this.EditorComponent ?? this.EditorControl;
				UltraWinEditors.UltraComboEditor combo = editorComponent as UltraWinEditors.UltraComboEditor;
				if (combo != null)
					return combo.Items;
				UltraWinEditors.UltraOptionSet optionSet = editorComponent as UltraWinEditors.UltraOptionSet;
				return optionSet != null ? optionSet.Items : null;
			}
		}
		public System.Windows.Forms.Control EditorControl { get; set; }
		public CellClickAction CellClickAction { get; set; }
		public DefaultableBoolean FilterClearButtonVisible { get; set; }
		public FilterOperandStyle FilterOperandStyle { get; set; }
		public Appearance CellButtonAppearance { get; set; } = new Appearance();
		/// <summary>When the cells show their buttons; a change redraws the grid.</summary>
		public ButtonDisplayStyle ButtonDisplayStyle { get { return this.buttonDisplayStyle; } set { this.buttonDisplayStyle = value; this.InvalidateGrid(); } }
		private ButtonDisplayStyle buttonDisplayStyle;
		/// <summary>Ascending or Descending puts the column among its band's sorted columns (the rows sort by it), None takes it out.</summary>
		public SortIndicator SortIndicator
		{
			get { return this.sortIndicator; }
			set
			{
				this.sortIndicator = value;
				if (this.Band != null)
					this.Band.SortedColumns.Follow(this);
			}
		}
		private SortIndicator sortIndicator;
		public bool IsGroupByColumn { get; set; }
		/// <summary>How the column's group-by rows group; a change groups the shown rows again.</summary>
		public GroupByMode GroupByMode
		{
			get { return this.groupByMode; }
			set
			{
				this.groupByMode = value;
				if (this.Band != null && this.Band.Layout != null && this.Band.Layout.Grid != null)
					this.Band.Layout.Grid.Invalidate();
			}
		}

		private GroupByMode groupByMode;

		private System.Type dataType;

		/// <summary>The type set, else the bound field's type (string for an unbound column).</summary>
		public System.Type DataType
		{
			get { return this.dataType ?? (this.Property != null ? this.Property.PropertyType : typeof(string)); }
			set { this.dataType = value; }
		}

		/// <summary>The owner the filter operator drop-down of the column's filter cells asks for its list.</summary>
		internal EmbeddableEditorOwnerBase FilterOperatorEditorOwnerInfo { get; set; }

		public bool HasCellAppearance
		{
			get { return this.cellAppearance != null; }
		}

		/// <summary>A change of the column's cell appearance redraws its grid.</summary>
		public Appearance CellAppearance
		{
			get { return this.cellAppearance ?? (this.CellAppearance = new Appearance()); }
			set
			{
				this.cellAppearance = value;
				if (value != null)
					value.Changed += (sender, e) => this.InvalidateGrid();
			}
		}
		private Appearance cellAppearance;
		/// <summary>The editor set, else the column's resolved editor.</summary>
		public EmbeddableEditorBase Editor { get { return this.editor ?? this.EditorResolved; } set { this.editor = value; } }
		private EmbeddableEditorBase editor;
		/// <summary>The column's formula: the grid's calc manager gives each row's cell its result (at once on a change, unless its frequency is Manual).</summary>
		public string Formula
		{
			get { return this.formula; }
			set
			{
				this.formula = value;
				UltraGrid grid = this.Band == null || this.Band.Layout == null ? null : this.Band.Layout.Grid;
				if (grid != null && grid.CalcManager != null)
					grid.CalcManager.OnGridChanged(grid);
			}
		}
		private string formula;
		public object MinValue { get; set; }
		public object MaxValue { get; set; }
		public object MinValueExclusive { get; set; }
		public Activation CellActivation { get; set; }
		public string Format { get; set; }
		public short ColSpan { get; set; }
		/// <summary>The spell checker checking the column's cells (null for none).</summary>
		public Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker SpellChecker { get; set; }
		/// <summary>Whether the column's header shows a summary button; a change draws the grid again.</summary>
		public AllowRowSummaries AllowRowSummaries { get { return this.allowRowSummaries; } set { this.allowRowSummaries = value; this.InvalidateGrid(); } }
		private AllowRowSummaries allowRowSummaries;
		/// <summary>The appearances the column's cells take by their values; the grid draws them again when it is set.</summary>
		public IValueAppearance ValueBasedAppearance
		{
			get { return this.valueBasedAppearance; }
			set
			{
				this.valueBasedAppearance = value;
				if (this.Band != null)
					this.Band.InvalidateGrid();
			}
		}
		private IValueAppearance valueBasedAppearance;
		public string NullText { get; set; }

		/// <summary>The value a new row's cell starts with.</summary>
		public object DefaultCellValue { get; set; }
		public DefaultableBoolean CellMultiLine { get; set; }

		public UltraGridLayout Layout
		{
			get { return this.Band == null ? null : this.Band.Layout; }
		}

		public int Index
		{
			get
			{
				int index = 0;
				foreach (UltraGridColumn column in this.Band.Columns)
				{
					if (column == this)
						return index;
					index++;
				}
				return -1;
			}
		}

		public string NullTextResolved
		{
			get { return this.NullText ?? string.Empty; }
		}

		public DefaultableBoolean CellMultiLineResolved
		{
			get { return this.CellMultiLine == DefaultableBoolean.True ? DefaultableBoolean.True : DefaultableBoolean.False; }
		}

		/// <summary>Whether the column's field holds a child list (shown as a band of its own, not as a column).</summary>
		public bool IsChaptered
		{
			get { return this.Property != null && HoldsChildList(this.Property); }
		}

		/// <summary>Whether the field holds a child list (a list that isn't an array).</summary>
		internal static bool HoldsChildList(PropertyDescriptor property)
		{
			return typeof(System.Collections.IList).IsAssignableFrom(property.PropertyType) && !property.PropertyType.IsArray;
		}

		public RowLayoutColumnInfo RowLayoutColumnInfo { get { return this.rowLayoutColumnInfo ?? (this.rowLayoutColumnInfo = new RowLayoutColumnInfo()); } }
		private RowLayoutColumnInfo rowLayoutColumnInfo;

		public System.Drawing.Size CellSizeResolved
		{
			get { return new System.Drawing.Size(this.Width, 20); }
		}

		/// <summary>The editor set, else a check box editor for a true/false column and a text editor for others.</summary>
		public EmbeddableEditorBase EditorResolved
		{
			get
			{
				if (this.editor != null)
					return this.editor;
				bool isBool = (this.Property != null && (this.Property.PropertyType == typeof(bool) || this.Property.PropertyType == typeof(bool?))) || this.Style == ColumnStyle.CheckBox || this.Style == ColumnStyle.TriStateCheckBox || UltraGrid.IsOptionColumn(this);
				return this.defaultEditor ?? (this.defaultEditor = isBool ? (EmbeddableEditorBase)new CheckEditor() : new EditorWithText());
			}
		}
		private EmbeddableEditorBase defaultEditor;

		/// <summary>Makes the column as wide as its caption and its cells' texts (see UltraGridBand.PerformAutoResizeColumns).</summary>
		public void PerformAutoResize()
		{
			this.PerformAutoResize(PerformAutoSizeType.VisibleRows);
		}

		public void PerformAutoResize(PerformAutoSizeType autoSizeType)
		{
			if (this.Band != null)
				this.Band.AutoResizeColumn(this);
		}

		/// <summary>The text the grid shows for the value: the value list's display text, the value formatted with Format (a currency column's as currency), a colour's name or parts, or NullText for no value.</summary>
		public string GetCellText(UltraGridRow row, object value)
		{
			if (value == null || value is System.DBNull)
				return this.NullTextResolved;
			if (this.ValueList != null)
			{
				int index = -1;
				string text = this.ValueList.GetText(value, ref index);
				if (index >= 0)
					return text;
			}
			// A column with a MaskInput shows its values through the mask (UltraGrid.MaskedCellText).
			if (!string.IsNullOrEmpty(this.MaskInput))
				return UltraGrid.MaskedCellText(this, value);
			System.IFormattable formattable = value as System.IFormattable;
			if (formattable != null && !string.IsNullOrEmpty(this.Format))
				return formattable.ToString(this.Format, null);
			// A currency editor column shows its amounts as currency.
			if (formattable != null && (this.EditorComponent is UltraWinEditors.UltraCurrencyEditor || this.Style == ColumnStyle.Currency || this.Style == ColumnStyle.CurrencyNonNegative || this.Style == ColumnStyle.CurrencyPositive))
				return formattable.ToString("C", null);
			// A colour shows its name, else its red, green and blue.
			if (value is System.Drawing.Color)
			{
				System.Drawing.Color color = (System.Drawing.Color)value;
				return color.IsNamedColor ? color.Name : color.R + ", " + color.G + ", " + color.B;
			}
			return value.ToString();
		}
		/// <summary>A change tells the grid's PropertyChanged listeners (a column chooser of the grid lists its columns again).</summary>
		public ExcludeFromColumnChooser ExcludeFromColumnChooser { get { return this.excludeFromColumnChooser; } set { this.excludeFromColumnChooser = value; this.NotifyChanged(PropertyIds.ExcludeFromColumnChooser); } }
		private ExcludeFromColumnChooser excludeFromColumnChooser;
		public string ColumnChooserCaption { get { return this.columnChooserCaption; } set { this.columnChooserCaption = value; this.NotifyChanged(PropertyIds.ColumnChooserCaption); } }
		private string columnChooserCaption;

		private void NotifyChanged(PropertyIds id)
		{
			UltraGrid grid = this.Band == null || this.Band.Layout == null ? null : this.Band.Layout.Grid;
			if (grid != null)
				grid.OnPropertyChanged(new Infragistics.Shared.PropChangeInfo(this, id));
		}
		/// <summary>
		/// Checks or unchecks the column's cells in the rows (null: in all the grid's rows of the column's band), as its header check box
		/// does: a check box column takes true or false, through the editor's data filter (owner side of a check state) when it has one;
		/// each changed row is initialized again (InitializeRow).
		/// </summary>
		public void SetHeaderCheckedState(RowsCollection rows, bool check)
		{
			UltraGrid grid = this.Band == null || this.Band.Layout == null ? null : this.Band.Layout.Grid;
			if (grid == null)
				return;
			object state = check ? System.Windows.Forms.CheckState.Checked : System.Windows.Forms.CheckState.Unchecked;
			object value = UltraGrid.ConvertByDataFilter(this.Editor == null ? null : this.Editor.DataFilter, ConversionDirection.EditorToOwner, ref state) ? state : check;
			System.Collections.Generic.List<UltraGridRow> targets = new System.Collections.Generic.List<UltraGridRow>();
			if (rows != null && !rows.IsGroupByRows)
				targets.AddRange(rows);
			else
				CollectRows(rows ?? grid.Rows, this.Band, targets);
			foreach (UltraGridRow row in targets)
			{
				if (row.Band != this.Band)
					continue;
				row.Cells[this].Value = value;
				grid.ReinitializeRow(row);
			}
		}

		private static void CollectRows(RowsCollection rows, UltraGridBand band, System.Collections.Generic.List<UltraGridRow> found)
		{
			foreach (UltraGridRow row in rows)
			{
				if (row.Band == band && !row.IsGroupByRow)
					found.Add(row);
				else
					foreach (RowsCollection childRows in row.ChildRowsCollections)
						CollectRows(childRows, band, found);
			}
		}
		public string MaskInput { get; set; }
		public Infragistics.Win.UltraWinMaskedEdit.MaskMode MaskDataMode { get; set; }
	}
}
