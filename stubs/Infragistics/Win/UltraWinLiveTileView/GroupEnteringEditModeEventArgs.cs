// Stand-in for the vendor control library (not its code): data of a group caption entering edit mode (cancelable).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class GroupEnteringEditModeEventArgs : CancelEventArgs
	{
		public GroupEnteringEditModeEventArgs(TileGroup group)
		{
			this.Group = group;
		}

		public TileGroup Group { get; private set; }
	}
}
