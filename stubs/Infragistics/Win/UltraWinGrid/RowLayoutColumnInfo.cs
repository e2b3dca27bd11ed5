// Stand-in for the vendor control library (not its code): where a column sits in a row layout.
namespace Infragistics.Win.UltraWinGrid
{
	public class RowLayoutColumnInfo
	{
		public Insets LabelInsets { get; } = new Insets();
		public Insets CellInsets { get; } = new Insets();
		public UltraGridGroup ParentGroup { get; set; }
	}
}
