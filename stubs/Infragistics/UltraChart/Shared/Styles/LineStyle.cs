// Stand-in for the vendor control library (not its code): the dash and end styles of a chart line.
namespace Infragistics.UltraChart.Shared.Styles
{
	public class LineStyle
	{
		public LineStyle()
		{
		}

		public LineStyle(LineCapStyle startStyle, LineCapStyle endStyle, LineDrawStyle drawStyle)
		{
			this.StartStyle = startStyle;
			this.EndStyle = endStyle;
			this.DrawStyle = drawStyle;
		}

		public LineDrawStyle DrawStyle { get; set; }
		public LineCapStyle StartStyle { get; set; }
		public LineCapStyle EndStyle { get; set; }
		public bool MidPointAnchors { get; set; }
	}
}
