// Stand-in for the vendor control library (not its code): data of the event after a radial menu tool's check state changed.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public class RadialMenuToolCheckedChangedEventArgs : RadialMenuToolEventArgs
	{
		public RadialMenuToolCheckedChangedEventArgs(RadialMenuTool tool) : base(tool)
		{
		}
	}
}
