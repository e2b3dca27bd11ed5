// Stand-in for the vendor control library (not its code): how an axis lays out its labels.
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AxisLabelLayoutAppearance
	{
		private AxisLabelLayoutBehaviorCollection behaviorCollection = new AxisLabelLayoutBehaviorCollection();

		public AxisLabelLayoutBehaviorCollection BehaviorCollection
		{
			get { return this.behaviorCollection; }
			set { this.behaviorCollection = value; }
		}

		public AxisLabelLayoutBehaviors Behavior { get; set; }
	}
}
