// Stand-in for the vendor control library (not its code): the menu geometry with its shapes built as GDI+ paths.
using Infragistics.Win.UltraWinRadialMenu.Shared;

namespace Infragistics.Win.UltraWinRadialMenu.Internal
{
	internal class GraphicsPathMenuMetrics : MenuMetrics<GraphicsPathBuilder>
	{
		internal GraphicsPathMenuMetrics(IMenuSettings menuSettings) : base(menuSettings, () => new GraphicsPathBuilder())
		{
		}
	}
}
