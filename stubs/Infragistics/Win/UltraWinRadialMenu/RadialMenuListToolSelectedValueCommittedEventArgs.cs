// Stand-in for the vendor control library (not its code): data of a list tool's selected value being committed.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public class RadialMenuListToolSelectedValueCommittedEventArgs : RadialMenuToolEventArgs
	{
		public RadialMenuListToolSelectedValueCommittedEventArgs(RadialMenuTool tool) : base(tool)
		{
		}
	}
}
