// Stand-in for the vendor control library (not its code): ids of the events common to grid controls.
namespace Infragistics.Win.UltraWinGrid
{
	public enum CommonEventIds
	{
		BeforeAutoSizeColumn,
		AfterAutoSizeColumn,
	}
}
