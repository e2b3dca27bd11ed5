// Stand-in for the vendor control library (not its code): a tick mark (value and key tip) of a numeric gauge tool.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public class NumericGaugeToolTickmark
	{
		public NumericGaugeToolTickmark()
		{
		}

		public NumericGaugeToolTickmark(int value)
		{
			this.Value = value;
		}

		public bool ShowLabel { get; set; } = true;

		public int Value { get; set; }
		public string KeyTip { get; set; }
	}
}
