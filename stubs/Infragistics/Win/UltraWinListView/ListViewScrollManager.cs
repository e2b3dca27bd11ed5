// Stand-in for the vendor control library (not its code): the list view's scroll position (the stand-in keeps what is set).
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
	internal class ListViewScrollManager
	{
		public Point ScrollPosition { get; set; }
	}
}
