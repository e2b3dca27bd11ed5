// Stand-in for the vendor control library (not its code): the corner of its owner where a notification badge sits.
namespace Infragistics.Win.Notifications
{
	public enum DisplayPosition
	{
		TopRight,
		TopLeft,
		BottomRight,
		BottomLeft
	}
}
