// Stand-in for the vendor control library (not its code): the symbols at a line series' data points.
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class SymbolAppearance
	{
		private PaintElement pE = new PaintElement();

		public PaintElement PE
		{
			get { return this.pE; }
			set { this.pE = value; }
		}

		public SymbolIcon Icon { get; set; }
	}
}
