// Stand-in for the vendor control library (not its code): buttons of the bar shown for a selected tile.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class ApplicationBarButtonsCollection : Collection<ApplicationBarButton>
	{
	}
}
