// Stand-in for the vendor control library (not its code): an area of a composite chart, keyed by Key.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ChartArea
	{
		private AxisCollection axes = new AxisCollection();
		private BorderAppearance border = new BorderAppearance();
		private PaintElement pE = new PaintElement();
		private PaintElement gridPE = new PaintElement();

		public AxisCollection Axes
		{
			get { return this.axes; }
			set { this.axes = value; }
		}

		public BorderAppearance Border
		{
			get { return this.border; }
			set { this.border = value; }
		}

		public PaintElement PE
		{
			get { return this.pE; }
			set { this.pE = value; }
		}

		public PaintElement GridPE
		{
			get { return this.gridPE; }
			set { this.gridPE = value; }
		}

		public string Key { get; set; }
		public Rectangle Bounds { get; set; }
		public MeasureType BoundsMeasureType { get; set; }
	}
}
