// Stand-in for the vendor control library (not its code): what the validator checks for one control.
namespace Infragistics.Win.Misc
{
	public class ValidationSettings
	{
		public ICondition Condition { get; set; }
		public bool IsRequired { get; set; }
		public bool RetainFocusOnError { get; set; }
		public NotificationSettings NotificationSettings { get; } = new NotificationSettings();
	}
}
