// Stand-in for the vendor control library (not its code): a callout annotation of a chart.
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class CalloutAnnotation : Annotation
	{
		private Location offset = new Location();
		private BorderAppearance border = new BorderAppearance();
		private PaintElement pE = new PaintElement();
		private LabelStyle textStyle = new LabelStyle();

		public Location Offset
		{
			get { return this.offset; }
			set { this.offset = value; }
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

		public LabelStyle TextStyle
		{
			get { return this.textStyle; }
			set { this.textStyle = value; }
		}

		public int Width { get; set; }
		public int Height { get; set; }
	}
}
