// Stand-in for the vendor control library (not its code): data of the event after a radial menu tool's value changed.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public class RadialMenuToolValueChangedEventArgs : RadialMenuToolEventArgs
	{
		public RadialMenuToolValueChangedEventArgs(RadialMenuTool tool) : base(tool)
		{
		}
	}
}
