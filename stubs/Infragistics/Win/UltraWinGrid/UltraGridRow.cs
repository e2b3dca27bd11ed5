// Stand-in for the vendor control library (not its code): a grid row showing one item of the bound list, with the rows of its child bands.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridRow
	{
		private readonly CellsCollection cells;

		internal UltraGridRow(UltraGrid grid, object listObject)
		{
			this.Grid = grid;
			this.ListObject = listObject;
			this.cells = new CellsCollection(this);
		}

		internal UltraGrid Grid { get; private set; }

		public object ListObject { get; internal set; }

		public UltraGridBand Band
		{
			get { return this.ParentCollection != null ? this.ParentCollection.Band : this.Grid.DisplayLayout.Bands[0]; }
		}

		internal RowsCollection ParentCollection { get; set; }

		/// <summary>The row this row is a child of (null for a top row).</summary>
		public UltraGridRow ParentRow
		{
			get { return this.ParentCollection == null ? null : this.ParentCollection.ParentRow; }
		}

		public bool Expanded { get; set; }

		/// <summary>A plain stand-in: the row keeps its height.</summary>
		public void PerformAutoSize()
		{
		}

		/// <summary>The row's child rows, one collection per child band of its band.</summary>
		internal IEnumerable<RowsCollection> ChildRowsCollections
		{
			get
			{
				List<RowsCollection> all = new List<RowsCollection>();
				if (this.ListObject == null)
					return all;
				foreach (UltraGridBand childBand in this.Grid.DisplayLayout.Bands)
				{
					if (childBand.ParentBand != this.Band)
						continue;
					RowsCollection childRows;
					if (!this.childRows.TryGetValue(childBand, out childRows))
					{
						childRows = new RowsCollection(this.Grid, childBand, this, childBand.ChildProperty.GetValue(this.ListObject) as IList);
						this.childRows.Add(childBand, childRows);
					}
					all.Add(childRows);
				}
				return all;
			}
		}

		private readonly Dictionary<UltraGridBand, RowsCollection> childRows = new Dictionary<UltraGridBand, RowsCollection>();

		public CellsCollection Cells
		{
			get { return this.cells; }
		}

		private DataErrorInfo dataErrorInfo;

		/// <summary>The row's data errors (those of its DataRow when it shows one).</summary>
		public DataErrorInfo DataErrorInfo
		{
			get { return this.dataErrorInfo ?? (this.dataErrorInfo = new DataErrorInfo(this)); }
		}

		public DataErrorInfo DataErrorInfoResolved
		{
			get { return this.DataErrorInfo; }
		}

		/// <summary>Whether the row is among the grid's selected rows; selecting one where rows are selected singly drops the others.</summary>
		public bool Selected
		{
			get { return this.Grid.Selected.Rows.Contains(this); }
			set
			{
				SelectedRowsCollection rows = this.Grid.Selected.Rows;
				if (!value)
					rows.Remove(this);
				else if (!rows.Contains(this))
				{
					if (this.Grid.DisplayLayout.Override.SelectTypeRow == SelectType.Single)
						rows.Reset();
					rows.Add(this);
				}
			}
		}

		/// <summary>Makes the row the grid's active row.</summary>
		public void Activate()
		{
			this.Grid.ActiveRow = this;
		}

		/// <summary>Whether this is the grid's active row.</summary>
		public bool Activated
		{
			get { return this.Grid.ActiveRow == this; }
		}

		public string GetCellText(UltraGridColumn column)
		{
			return this.cells[column].Text;
		}

		/// <summary>Deletes the row's item from the bound list.</summary>
		public bool Delete(bool displayPrompt)
		{
			return this.Grid.DeleteRow(this);
		}

		/// <summary>The position of the row's item in its list (-1 when it is not in it).</summary>
		public int ListIndex
		{
			get
			{
				IList list = this.ParentCollection != null ? this.ParentCollection.List : null;
				return list == null ? -1 : list.IndexOf(this.ListObject);
			}
		}

		/// <summary>The position of the row in its rows collection (the rows keep their list's order).</summary>
		public int Index
		{
			get { return this.ListIndex; }
		}

		/// <summary>The number of rows above this one in the parent chain (0 for a top row).</summary>
		internal int OverallHierarchyLevel
		{
			get
			{
				int level = 0;
				for (UltraGridRow row = this.ParentRow; row != null; row = row.ParentRow)
					level++;
				return level;
			}
		}

		public virtual bool IsSummaryRow
		{
			get { return false; }
		}

		public virtual bool IsGroupByRow
		{
			get { return false; }
		}

		public bool Hidden { get; set; }

		/// <summary>Hidden itself or in a hidden band.</summary>
		public bool HiddenResolved
		{
			get { return this.Hidden || this.Band.HiddenResolved; }
		}

		public int Height { get; set; } = 20;
		public Activation Activation { get; set; }
		public string Description { get; set; }
		public Appearance Appearance { get { return this.appearance ?? (this.appearance = new Appearance()); } set { this.appearance = value; } }
		private Appearance appearance;
		public int RowSpacingBeforeResolved { get { return 0; } }
		public int RowSpacingAfterResolved { get { return 0; } }
		public int AutoPreviewHeight { get { return 0; } }

		public UIElementBorderStyle BorderStyleCellResolved
		{
			get { return this.Band.BorderStyleCellResolved; }
		}

		/// <summary>The row's own activation unless the cell's is more restrictive.</summary>
		public Activation GetCellActivationResolved(UltraGridColumn column)
		{
			Activation cellActivation = this.cells[column].Activation;
			return cellActivation > this.Activation ? cellActivation : this.Activation;
		}

		public object GetCellValue(UltraGridColumn column)
		{
			return this.cells[column].Value;
		}

		public System.Drawing.Size GetCellSizeResolved(UltraGridColumn column)
		{
			return new System.Drawing.Size(column.Width, this.Height);
		}

		/// <summary>The column's editor; else a check box editor for a true/false column, a text editor for others.</summary>
		public EmbeddableEditorBase GetEditorResolved(UltraGridColumn column)
		{
			return column.EditorResolved;
		}

		public void ResolveAppearance(ref AppearanceData appData, AppearancePropFlags flags)
		{
			this.ResolveAppearance(ref appData, flags, false);
		}

		/// <summary>The row's appearance, then the band's and the layout's row appearance, then window-coloured defaults.</summary>
		public void ResolveAppearance(ref AppearanceData appData, AppearancePropFlags flags, bool autoPreview)
		{
			AppearanceData.Merge(ref appData, this.appearance, ref flags);
			AppearanceData.Merge(ref appData, this.Band.Override.RowAppearance, ref flags);
			if (this.Band.Layout != null)
				AppearanceData.Merge(ref appData, this.Band.Layout.Override.RowAppearance, ref flags);
			AppearanceData.ResolveDefaults(ref appData, System.Drawing.SystemColors.Window, ref flags);
		}

		public void ResolveCellAppearance(UltraGridColumn column, ref AppearanceData appData)
		{
			this.ResolveCellAppearance(column, ref appData, (AppearancePropFlags)(-1L));
		}

		/// <summary>The cell's appearance, the column's cell appearance, the band's and the layout's cell appearance, then the row's.</summary>
		public void ResolveCellAppearance(UltraGridColumn column, ref AppearanceData appData, AppearancePropFlags flags)
		{
			AppearanceData.Merge(ref appData, this.cells[column].Appearance, ref flags);
			AppearanceData.Merge(ref appData, column.CellAppearance, ref flags);
			AppearanceData.Merge(ref appData, this.Band.Override.CellAppearance, ref flags);
			if (this.Band.Layout != null)
				AppearanceData.Merge(ref appData, this.Band.Layout.Override.CellAppearance, ref flags);
			this.ResolveAppearance(ref appData, flags);
		}
	}
}
