// Stand-in for the vendor control library (not its code): base of the series' data points.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public abstract class DataPointBase : IDataPoint
	{
		private PaintElement pe = new PaintElement();

		public string Label { get; set; }

		public PaintElement PE
		{
			get { return this.pe; }
			set { this.pe = value; }
		}

		public bool Empty { get; set; }

		/// <summary>True for a point that came from the series' data source.</summary>
		public bool DataBound { get; set; }

		public object Clone()
		{
			return this.MemberwiseClone();
		}
	}
}
