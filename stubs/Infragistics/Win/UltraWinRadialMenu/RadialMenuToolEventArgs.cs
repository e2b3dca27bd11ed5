// Stand-in for the vendor control library (not its code): data of an event about one radial menu tool.
using System;

namespace Infragistics.Win.UltraWinRadialMenu
{
	public class RadialMenuToolEventArgs : EventArgs
	{
		public RadialMenuToolEventArgs(RadialMenuTool tool)
		{
			this.Tool = tool;
		}

		public RadialMenuTool Tool { get; private set; }
	}
}
