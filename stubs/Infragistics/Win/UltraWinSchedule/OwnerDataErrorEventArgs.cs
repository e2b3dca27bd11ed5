// Stand-in for the vendor control library (not its code): data of the event raised when a bound row does not make a valid owner.
namespace Infragistics.Win.UltraWinSchedule
{
	public class OwnerDataErrorEventArgs : System.EventArgs
	{
		public OwnerDataErrorEventArgs(OwnersDataBindingPropertyId propertyId, object boundValue, string errorText)
		{
			this.PropertyId = propertyId;
			this.BoundValue = boundValue;
			this.ErrorText = errorText;
		}

		/// <summary>The owner property whose bound value is in error.</summary>
		public OwnersDataBindingPropertyId PropertyId { get; private set; }
		public object BoundValue { get; private set; }
		public string ErrorText { get; private set; }
		public bool ShowMessageBox { get; set; } = true;
	}
}
