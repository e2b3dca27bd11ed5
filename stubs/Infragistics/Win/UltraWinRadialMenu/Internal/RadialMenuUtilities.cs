// Stand-in for the vendor control library (not its code): helpers of the radial menu.
using System.Linq;

namespace Infragistics.Win.UltraWinRadialMenu.Internal
{
	internal static class RadialMenuUtilities
	{
		/// <summary>The tick mark values of a numeric gauge tool in order; null for other tools.</summary>
		internal static int[] GetTickMarkValues(RadialMenuTool tool)
		{
			RadialMenuNumericGaugeTool gauge = tool as RadialMenuNumericGaugeTool;
			return gauge != null ? gauge.Tickmarks.Select(t => t.Value).ToArray() : null;
		}
	}
}
