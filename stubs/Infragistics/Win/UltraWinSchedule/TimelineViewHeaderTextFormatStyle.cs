// Stand-in for the vendor control library (not its code): how the header of a timeline interval formats its date text.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TimelineViewHeaderTextFormatStyle
	{
		Default,
		Short,
		Long,
		Custom
	}
}
