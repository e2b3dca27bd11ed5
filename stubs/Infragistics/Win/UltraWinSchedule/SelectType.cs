// Stand-in for the vendor control library (not its code): how many days or activities a calendar lets the user select.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum SelectType
	{
		Default = 0,
		None = 1,
		// 285's VB sample sets 2 where its C# twin 334 names Extended.
		Extended = 2,
		Single = 3,
		SingleAutoDrag = 4,
		ExtendedAutoDrag = 5
	}
}
