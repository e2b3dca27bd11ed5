// Stand-in for the vendor control library (not its code): where a column sits in a row layout.
namespace Infragistics.Win.UltraWinGrid
{
	public class RowLayoutColumnInfo
	{
		public int ParentGroupIndex { get; set; } = -1;
		public string ParentGroupKey { get; set; }
		public System.Drawing.Size PreferredLabelSize { get; set; }
		public System.Drawing.Size PreferredCellSize { get; set; }
		public Insets LabelInsets { get; } = new Insets();
		public Insets CellInsets { get; } = new Insets();
		public UltraGridGroup ParentGroup { get; set; }
		public LabelPosition LabelPosition { get; set; }
		public int OriginX { get; set; }
		public int OriginY { get; set; }
		public int SpanX { get; set; }
		public int SpanY { get; set; }
	}
}
