// Stand-in for the vendor control library (not its code): the strip lines of a chart axis.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class StripLineAppearance
	{
		private PaintElement pE = new PaintElement();

		public PaintElement PE
		{
			get { return this.pE; }
			set { this.pE = value; }
		}

		public bool Visible { get; set; }
	}
}
