// Stand-in for the vendor control library (not its code): the part of a desktop alert window whose link was clicked.
namespace Infragistics.Win.Misc
{
	public enum DesktopAlertLinkType
	{
		Caption,
		Text,
		Footer,
	}
}
