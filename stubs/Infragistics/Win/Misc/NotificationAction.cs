// Stand-in for the vendor control library (not its code): the NotificationAction enumeration.
namespace Infragistics.Win.Misc
{
	public enum NotificationAction
	{
		Default,
		None,
		BalloonTip,
		MessageBox,
		SoundOnly
	}
}
