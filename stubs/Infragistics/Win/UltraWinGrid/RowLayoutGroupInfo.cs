// Stand-in for the vendor control library (not its code): a group's place and size in a band's row layout (kept as set).
namespace Infragistics.Win.UltraWinGrid
{
	public class RowLayoutGroupInfo
	{
		public LabelPosition LabelPosition { get; set; }
		public int LabelSpan { get; set; }
		public int OriginX { get; set; }
		public int OriginY { get; set; }
		public int SpanX { get; set; }
		public int SpanY { get; set; }
		public int ParentGroupIndex { get; set; } = -1;
		public string ParentGroupKey { get; set; }
		public System.Drawing.Size PreferredLabelSize { get; set; }
	}
}
