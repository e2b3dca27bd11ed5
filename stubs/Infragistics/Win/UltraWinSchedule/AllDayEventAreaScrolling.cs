// Stand-in for the vendor control library (not its code): how a day view's all-day event area scrolls.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum AllDayEventAreaScrolling
	{
		None,
		ScrollButtons,
		ScrollBars,
		ScrollButtonsAndScrollBars,
		Buttons,
		VerticalAndHorizontal,
	}
}
