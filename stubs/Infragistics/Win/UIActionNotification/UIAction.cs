// Stand-in for the vendor control library (not its code): the user action that caused a change (None for calls through the API).
namespace Infragistics.Win.UIActionNotification
{
	public enum UIAction
	{
		None,
	}
}
