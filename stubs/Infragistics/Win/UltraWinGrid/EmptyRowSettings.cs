// Stand-in for the vendor control library (not its code): whether a grid fills its empty space with empty rows (drawn in UltraGrid.EmptyRows.cs).
namespace Infragistics.Win.UltraWinGrid
{
	public class EmptyRowSettings
	{
		/// <summary>Setting it redraws the grid.</summary>
		public bool ShowEmptyRows { get { return this.showEmptyRows; } set { this.showEmptyRows = value; this.Repaint(); } }
		private bool showEmptyRows;
		/// <summary>Setting it redraws the grid.</summary>
		public EmptyRowStyle Style { get { return this.style; } set { this.style = value; this.Repaint(); } }
		private EmptyRowStyle style;
		internal UltraGridLayout Layout { get; set; }

		private void Repaint()
		{
			if (this.Layout != null && this.Layout.Grid != null)
				this.Layout.Grid.Invalidate();
		}

		/// <summary>The empty rows' appearances redraw the grid as they change (as a property grid sets them).</summary>
		private Appearance Watched(Appearance appearance)
		{
			if (appearance != null)
				appearance.Changed += (sender, e) => this.Repaint();
			return appearance;
		}

		public EmptyRowSettings()
		{
			this.EmptyAreaAppearance = new Appearance();
			this.CellAppearance = new Appearance();
			this.RowAppearance = new Appearance();
			this.RowSelectorAppearance = new Appearance();
			this.RowAlternateAppearance = new Appearance();
		}

		public Appearance EmptyAreaAppearance { get { return this.emptyAreaAppearance; } set { this.emptyAreaAppearance = this.Watched(value); } }
		private Appearance emptyAreaAppearance;
		public Appearance CellAppearance { get { return this.cellAppearance; } set { this.cellAppearance = this.Watched(value); } }
		private Appearance cellAppearance;
		public Appearance RowAppearance { get { return this.rowAppearance; } set { this.rowAppearance = this.Watched(value); } }
		private Appearance rowAppearance;
		public Appearance RowSelectorAppearance { get { return this.rowSelectorAppearance; } set { this.rowSelectorAppearance = this.Watched(value); } }
		private Appearance rowSelectorAppearance;
		public Appearance RowAlternateAppearance { get { return this.rowAlternateAppearance; } set { this.rowAlternateAppearance = this.Watched(value); } }
		private Appearance rowAlternateAppearance;
	}
}
