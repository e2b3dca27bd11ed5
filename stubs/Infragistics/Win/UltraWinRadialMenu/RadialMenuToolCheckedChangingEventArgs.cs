// Stand-in for the vendor control library (not its code): data of the event before a radial menu tool's check state changes (cancellable).
namespace Infragistics.Win.UltraWinRadialMenu
{
	public class RadialMenuToolCheckedChangingEventArgs : RadialMenuToolEventArgs
	{
		public RadialMenuToolCheckedChangingEventArgs(RadialMenuTool tool) : base(tool)
		{
		}

		public bool Cancel { get; set; }
	}
}
