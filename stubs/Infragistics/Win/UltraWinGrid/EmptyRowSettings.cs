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
		public Appearance EmptyAreaAppearance { get; set; } = new Appearance();
		public Appearance CellAppearance { get; set; } = new Appearance();
		public Appearance RowAppearance { get; set; } = new Appearance();
		public Appearance RowSelectorAppearance { get; set; } = new Appearance();
		public Appearance RowAlternateAppearance { get; set; } = new Appearance();
	}
}
