// Stand-in for the vendor control library (not its code): a column of the tree's column sets: its key, header text, settings and grid-bag layout info.
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeNodeColumn
	{
		public Appearance CellAppearance { get { return this.cellAppearance ?? (this.cellAppearance = new Appearance()); } set { this.cellAppearance = value; } }
		private Appearance cellAppearance = null;
		public string Format { get; set; }
		public IValueList ValueList { get; set; }
		/// <summary>Makes the column's cells as wide as the widest of its header caption (but in the free-form view) and its cells' texts (the preferred cell width; its height is kept).</summary>
		public void PerformAutoResize()
		{
			UltraTree tree = this.Control;
			if (tree == null)
				return;
			this.LayoutInfo.PreferredCellSize = new Size(tree.MeasureColumn(this, tree.AllNodes()), this.LayoutInfo.PreferredCellSize.Height);
			tree.Invalidate();
		}

		/// <summary>As PerformAutoResize (the widths of every node's cells are measured).</summary>
		public void PerformAutoResize(ColumnAutoSizeMode autoSizeMode) { this.PerformAutoResize(); }
		private ColumnSettingsResolved settingsResolved;
		private ColumnMetrics metrics;
		private CellLayoutItem cellLayoutItem;
		private readonly UltraTreeNodeLayoutInfo layoutInfo = new UltraTreeNodeLayoutInfo();

		public UltraTreeNodeColumn()
		{
		}

		public UltraTreeNodeColumn(string key)
		{
			this.Key = key;
		}

		public string Key { get; set; }
		public string Text { get; set; }
		public ButtonDisplayStyle ButtonDisplayStyle { get; set; }
		public System.ComponentModel.Component EditorComponent { get; set; }
		public bool Visible { get; set; } = true;
		public Type DataType { get; set; }
		/// <summary>Setting a comparer sorts the column's tree by it at once, unless SortType is None (Default sorts ascending).</summary>
		public System.Collections.IComparer SortComparer
		{
			get { return this.sortComparer; }
			set
			{
				this.sortComparer = value;
				if (value != null && this.sortType != SortType.None && this.Control != null)
					this.Control.Nodes.SortByColumn(this, this.sortType == SortType.Descending);
			}
		}
		private System.Collections.IComparer sortComparer;

		private SortType sortType;

		/// <summary>Setting Ascending or Descending sorts the nodes of the column's tree (each level among its siblings) by their cells of this column, with SortComparer when set.</summary>
		public SortType SortType
		{
			get { return this.sortType; }
			set
			{
				this.sortType = value;
				if ((value == SortType.Ascending || value == SortType.Descending) && this.Control != null)
					this.Control.Nodes.SortByColumn(this, value == SortType.Descending);
			}
		}
		public bool Hidden { get; set; }
		public DefaultableBoolean AllowSorting { get; set; }
		public DefaultableBoolean HeaderWrapText { get; set; }
		public NodeLayoutLabelPosition LabelPosition { get; set; }
		public HeaderStyle HeaderStyle { get; set; }
		public UIElementBorderStyle BorderStyleCell { get; set; }
		public UIElementBorderStyle BorderStyleColumnHeader { get; set; }
		public Size ColumnHeaderImageSize { get; set; }
		public AllowCellEdit AllowCellEdit { get; set; }
		public TipStyleCell TipStyleCell { get; set; }
		public int MaxLength { get; set; }
		public Appearance ActiveCellAppearance { get; } = new Appearance();

		/// <summary>The column's position in its column set, or -1.</summary>
		public int Index
		{
			get { return this.ColumnSet != null ? this.ColumnSet.Columns.IndexOf(this) : -1; }
		}

		/// <summary>The column set the column was added to.</summary>
		public UltraTreeColumnSet ColumnSet { get; internal set; }

		/// <summary>The tree of the column's column set.</summary>
		public UltraTree Control
		{
			get { return this.ColumnSet != null ? this.ColumnSet.Control : null; }
		}

		public UltraTreeNodeLayoutInfo LayoutInfo
		{
			get { return this.layoutInfo; }
		}

		internal ColumnSettingsResolved SettingsResolved
		{
			get { return this.settingsResolved ?? (this.settingsResolved = new ColumnSettingsResolved(this)); }
		}

		internal ColumnMetrics Metrics
		{
			get { return this.metrics ?? (this.metrics = new ColumnMetrics(this)); }
		}

		internal CellLayoutItem CellLayoutItem
		{
			get { return this.cellLayoutItem ?? (this.cellLayoutItem = new CellLayoutItem(this)); }
		}
	}
}
