// Stand-in for the vendor control library (not its code): a point of a tree map: a labelled area (SizeValue) that may hold points of its own.
using Infragistics.UltraChart.Data.Series;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class TreeMapDataPoint : DataPointBase
	{
		public TreeMapDataPoint()
		{
		}

		public TreeMapDataPoint(string label, bool empty)
		{
			this.Label = label;
			this.Empty = empty;
		}

		public TreeMapDataPoint(double sizeValue, double colorValue, string label, bool empty)
			: this(label, empty)
		{
			this.SizeValue = sizeValue;
			this.ColorValue = colorValue;
		}

		public double SizeValue { get; set; }
		public double ColorValue { get; set; }
		public TreeMapDataPointCollection Points { get; } = new TreeMapDataPointCollection();
	}
}
