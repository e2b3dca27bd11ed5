// Stand-in for the vendor control library (not its code): the kinds of scroll buttons a tab control shows.
using System;

namespace Infragistics.Win.UltraWinTabs
{
	[Flags]
	public enum TabScrollButtonTypes
	{
		None = 0,
		NextPrevious = 1,
		FirstLast = 2,
		NextPagePreviousPage = 4,
		Thumb = 8,
		Default = 16,
	}
}
