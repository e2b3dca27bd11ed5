// Stand-in for the vendor control library (not its code): the space kept around a gauge (left, top, right, bottom in a unit).
namespace Infragistics.UltraGauge.Resources
{
	public struct Margin
	{
		public Margin(double left, double top, double right, double bottom, Measure measure)
		{
			this.Left = left;
			this.Top = top;
			this.Right = right;
			this.Bottom = bottom;
			this.Measure = measure;
		}

		public double Left { get; private set; }
		public double Top { get; private set; }
		public double Right { get; private set; }
		public double Bottom { get; private set; }
		public Measure Measure { get; private set; }
	}
}
