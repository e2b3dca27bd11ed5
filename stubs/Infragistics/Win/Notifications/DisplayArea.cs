// Stand-in for the vendor control library (not its code): the part of an element a notification badge is placed on.
namespace Infragistics.Win.Notifications
{
	public enum DisplayArea
	{
		Image,
		Text,
		TextAndImage,
	}
}
