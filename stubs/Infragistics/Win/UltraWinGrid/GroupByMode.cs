// Stand-in for the vendor control library (not its code): how a group-by column forms its groups.
namespace Infragistics.Win.UltraWinGrid
{
	public enum GroupByMode
	{
		Default,
		Value,
		Text,
		FirstCharacter,
		First2Characters,
		First3Characters,
		First4Characters,
		Date,
		Month,
		Year,
		OutlookDate
	}
}
