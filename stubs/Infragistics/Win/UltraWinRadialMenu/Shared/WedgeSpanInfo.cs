// Stand-in for the vendor control library (not its code): where a tool's wedges start and how many it spans (equal when both match).
namespace Infragistics.Win.UltraWinRadialMenu.Shared
{
	internal struct WedgeSpanInfo
	{
		internal WedgeSpanInfo(int startingWedgeIndex, int span)
		{
			this.StartingWedgeIndex = startingWedgeIndex;
			this.Span = span;
		}

		internal int StartingWedgeIndex { get; private set; }
		internal int Span { get; private set; }
	}
}
