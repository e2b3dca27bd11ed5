// Stand-in for the vendor control library (not its code): what an Office navigation bar item shows.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public enum ItemDisplayStyle
	{
		Default,
		Text,
		Image,
		ImageAndText,
	}
}
