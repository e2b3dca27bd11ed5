// Stand-in for the vendor control library (not its code): whether a grid fills its empty space with empty rows.
namespace Infragistics.Win.UltraWinGrid
{
	public class EmptyRowSettings
	{
		public bool ShowEmptyRows { get; set; }
		public EmptyRowStyle Style { get; set; }
		public Appearance EmptyAreaAppearance { get; set; } = new Appearance();
		public Appearance CellAppearance { get; set; } = new Appearance();
		public Appearance RowAppearance { get; set; } = new Appearance();
		public Appearance RowSelectorAppearance { get; set; } = new Appearance();
		public Appearance RowAlternateAppearance { get; set; } = new Appearance();
	}
}
