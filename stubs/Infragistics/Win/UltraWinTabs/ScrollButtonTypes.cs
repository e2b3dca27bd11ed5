// Stand-in for the vendor control library (not its code): the ScrollButtonTypes enumeration (which scroll buttons a tab area shows).
using System;

namespace Infragistics.Win.UltraWinTabs
{
	[Flags]
	public enum ScrollButtonTypes
	{
		None = 0,
		NextPrevious = 1,
		FirstLast = 2,
		NextPagePreviousPage = 4,
		Thumb = 8,
		Default = 16,
		NextPrevTabs = NextPrevious,
		FirstLastTab = FirstLast,
		NextPrevPages = NextPagePreviousPage,
		ThumbBar = Thumb,
		NextPrevTab = NextPrevious,
		NextPrevPage = NextPagePreviousPage,
		NextPreviousPage = NextPagePreviousPage,
		Previous = 32,
		Next = 64,
		First = 128,
		Last = 256,
		DropDownMenu = 512
	}
}
