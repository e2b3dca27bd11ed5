// Stand-in for the vendor control library (not its code): the layer that draws the data of a chart, with its axes in Grid (X, Y, Y2 ...).
using System.Collections;

namespace Infragistics.UltraChart.Core.Layers
{
	public class ChartLayer : Layer
	{
		private readonly Hashtable grid = new Hashtable();

		public ChartLayer(object appearance)
		{
			this.Appearance = appearance;
		}

		public Hashtable Grid
		{
			get { return this.grid; }
		}

		/// <summary>The appearance of the chart type this layer draws.</summary>
		public object Appearance { get; private set; }

		public object GetAppearance()
		{
			return this.Appearance;
		}
	}
}
