// Stand-in for the vendor control library (not its code): a box annotation of a chart.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class BoxAnnotation : Annotation
	{
		private PaintElement pE = new PaintElement();
		private LabelStyle textStyle = new LabelStyle();

		public PaintElement PE
		{
			get { return this.pE; }
			set { this.pE = value; }
		}

		public LabelStyle TextStyle
		{
			get { return this.textStyle; }
			set { this.textStyle = value; }
		}

		public int Width { get; set; }
		public int Height { get; set; }

		public Size GetBoxSize()
		{
			return new Size(this.Width, this.Height);
		}
	}
}
