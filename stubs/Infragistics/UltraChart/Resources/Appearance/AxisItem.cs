// Stand-in for the vendor control library (not its code): an axis of a composite chart area, keyed by Key.
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.UltraChart.Core.Layers;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AxisItem : AxisAppearance
	{
		public string Key { get; set; }
		public AxisDataType DataType { get; set; }
		public AxisNumber OrientationType { get; set; }
		public SetLabelAxisType SetLabelAxisType { get; set; }
	}
}
