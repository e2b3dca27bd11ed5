// Stand-in for the vendor control library (not its code): a layer that fills a chart's scene with primitives.
using System.Collections;
using System.Drawing;
using Infragistics.UltraChart.Core;
using Infragistics.UltraChart.Core.ColorModel;
using Infragistics.UltraChart.Data;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Core.Layers
{
	public interface ILayer
	{
		IChartComponent ChartComponent { get; set; }
		ChartCore ChartCore { get; set; }
		IChartData ChartData { get; set; }
		IColorModel ChartColorModel { get; set; }
		Hashtable Grid { get; set; }
		string LayerID { get; set; }
		Rectangle OuterBound { get; set; }
		bool Visible { get; set; }

		void FillSceneGraph(SceneGraph scene);

		string GetDataInvalidMessage();
	}
}
