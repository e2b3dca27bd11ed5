// Stand-in for the vendor control library (not its code): how a schedule control shows several owners.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum OwnerDisplayStyle
	{
		Merged,
		Separate,
		BoldText,
		Text,
	}
}
