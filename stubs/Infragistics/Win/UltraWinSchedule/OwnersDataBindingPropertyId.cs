// Stand-in for the vendor control library (not its code): the owner properties bound to data.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum OwnersDataBindingPropertyId
	{
		Key,
		Name,
		EmailAddress,
		Visible
	}
}
