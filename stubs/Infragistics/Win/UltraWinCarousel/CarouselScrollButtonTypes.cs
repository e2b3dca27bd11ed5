// Stand-in for the vendor control library (not its code): which scroll buttons a carousel shows, and when.
using System;

namespace Infragistics.Win.UltraWinCarousel
{
	[Flags]
	public enum CarouselScrollButtonTypes
	{
		None = 0,
		Left = 1,
		Right = 2,
		ShowOnMouseOver = 4
	}
}
