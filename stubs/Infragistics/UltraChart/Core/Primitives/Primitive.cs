// Stand-in for the vendor control library (not its code): base of the shapes a chart layer draws; knows the data point it shows.
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Core.Primitives
{
	public abstract class Primitive
	{
		public int Column { get; set; }
		public IDataPoint DataPoint { get; set; }
		public int Row { get; set; }

		private PaintElement pe = new PaintElement();

		public PaintElement PE
		{
			get { return this.pe; }
			set { this.pe = value; }
		}

		public LineStyle lineStyle = new LineStyle();
	}
}
