// Stand-in for the vendor control library (not its code): the elements of custom tile content.
using System;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileContentElementsCollection : Collection<LiveTileContentElementBase>
	{
	}
}
