// Stand-in for the vendor control library (not its code): a radial menu tool that picks a number on a gauge of tick marks.
using System;

namespace Infragistics.Win.UltraWinRadialMenu
{
	[Serializable]
	public class RadialMenuNumericGaugeTool : RadialMenuTool
	{
		private readonly NumericGaugeToolTickmarksCollection tickmarks = new NumericGaugeToolTickmarksCollection();

		public RadialMenuNumericGaugeTool() : this(null)
		{
		}

		public RadialMenuNumericGaugeTool(string key) : base(key)
		{
		}

		public NumericGaugeToolTickmarksCollection Tickmarks
		{
			get { return this.tickmarks; }
		}

		private int value;

		/// <summary>A change raises the menu's ToolValueChanged.</summary>
		public int Value
		{
			get { return this.value; }
			set
			{
				if (this.value == value)
					return;
				this.value = value;
				if (this.RadialMenu != null)
					this.RadialMenu.FireEvent(RadialMenuEventIds.ToolValueChanged, new RadialMenuToolValueChangedEventArgs(this));
			}
		}
	}
}
