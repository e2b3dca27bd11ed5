// Stand-in for the vendor control library (not its code): how the validator tells of a failed validation.
namespace Infragistics.Win.Misc
{
	public class NotificationSettings
	{
		public NotificationAction Action { get; set; }
		public string Caption { get; set; }
		public string Text { get; set; }
	}
}
