// Stand-in for the vendor control library (not its code): the look of one line series of a line chart, keyed by Key.
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class LineAppearance
	{
		private LineStyle lineStyle = new LineStyle();
		private SymbolAppearance iconAppearance = new SymbolAppearance();

		public LineStyle LineStyle
		{
			get { return this.lineStyle; }
			set { this.lineStyle = value; }
		}

		public SymbolAppearance IconAppearance
		{
			get { return this.iconAppearance; }
			set { this.iconAppearance = value; }
		}

		public string Key { get; set; }
		public int Thickness { get; set; }
	}
}
