// Stand-in for the vendor control library (not its code): the settings of a scatter line chart.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ScatterLineAppearance
	{
		private DataAppearance lineData = new DataAppearance();
		private DataAppearance scatterData = new DataAppearance();

		public DataAppearance LineData
		{
			get { return this.lineData; }
			set { this.lineData = value; }
		}

		public DataAppearance ScatterData
		{
			get { return this.scatterData; }
			set { this.scatterData = value; }
		}
	}
}
