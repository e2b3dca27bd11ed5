// Stand-in for the vendor control library (not its code): data of a change of a list tool's selected value.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public class RadialMenuListToolSelectedValueChangedEventArgs : RadialMenuToolEventArgs
	{
		public RadialMenuListToolSelectedValueChangedEventArgs(RadialMenuTool tool) : base(tool)
		{
		}
	}
}
