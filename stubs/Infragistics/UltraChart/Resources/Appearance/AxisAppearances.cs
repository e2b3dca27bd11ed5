// Stand-in for the vendor control library (not its code): the axes of a chart.
using System.Drawing;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AxisAppearances
	{
		private AxisAppearance x = new AxisAppearance();
		private AxisAppearance y = new AxisAppearance();
		private AxisAppearance z = new AxisAppearance();
		private AxisAppearance x2 = new AxisAppearance();
		private AxisAppearance y2 = new AxisAppearance();
		private AxisAppearance z2 = new AxisAppearance();
		private PaintElement pE = new PaintElement();

		public AxisAppearance X
		{
			get { return this.x; }
			set { this.x = value; }
		}

		public AxisAppearance Y
		{
			get { return this.y; }
			set { this.y = value; }
		}

		public AxisAppearance Z
		{
			get { return this.z; }
			set { this.z = value; }
		}

		public AxisAppearance X2
		{
			get { return this.x2; }
			set { this.x2 = value; }
		}

		public AxisAppearance Y2
		{
			get { return this.y2; }
			set { this.y2 = value; }
		}

		public AxisAppearance Z2
		{
			get { return this.z2; }
			set { this.z2 = value; }
		}

		public PaintElement PE
		{
			get { return this.pE; }
			set { this.pE = value; }
		}

		public Color BackColor { get; set; }
	}
}
