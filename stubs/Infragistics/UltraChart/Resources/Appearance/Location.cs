// Stand-in for the vendor control library (not its code): where an annotation sits.
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class Location
	{
		public LocationType Type { get; set; }
		public double LocationX { get; set; }
		public double LocationY { get; set; }
		public double ValueX { get; set; }
		public double ValueY { get; set; }
		public int Row { get; set; }
		public int Column { get; set; }
	}
}
