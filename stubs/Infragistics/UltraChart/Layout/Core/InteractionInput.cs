// Stand-in for the vendor control library (not its code): the last mouse input a chart interaction tool got.
using System.Drawing;

namespace Infragistics.UltraChart.Layout.Core
{
	public class InteractionInput
	{
		/// <summary>The mouse position in the chart's coordinates.</summary>
		public Point ViewPoint { get; set; }
	}
}
