// Stand-in for the vendor control library (not its code): scroll bar settings of the tile view.
using System;
using Infragistics.Win.UltraWinScrollBar;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class UltraLiveTileViewScrollBarLook : ScrollBarLook
	{
		public int HorizontalScrollBarHeight { get; set; }
	}
}
