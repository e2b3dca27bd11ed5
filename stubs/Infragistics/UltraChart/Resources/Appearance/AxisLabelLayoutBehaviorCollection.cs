// Stand-in for the vendor control library (not its code): the label layout rules an axis tries in turn.
using System.Collections.ObjectModel;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AxisLabelLayoutBehaviorCollection : Collection<AxisLabelLayoutBehavior>
	{
		public void AddRange(AxisLabelLayoutBehavior[] items)
		{
			foreach (AxisLabelLayoutBehavior item in items)
				this.Add(item);
		}
	}
}
