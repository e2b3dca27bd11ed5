// Stand-in for the vendor control library (not its code): data of a click on a radial menu tool.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public class RadialMenuToolClickEventArgs : RadialMenuToolEventArgs
	{
		public RadialMenuToolClickEventArgs(RadialMenuTool tool) : base(tool)
		{
		}
	}
}
