// Stand-in for the vendor control library (not its code): the key mappings of the month view (holds what is added).
namespace Infragistics.Win.UltraWinSchedule.MonthViewSingle
{
	public class KeyActionMappings : KeyActionMappingsBase
	{
		public KeyActionMapping this[int index]
		{
			get { return (KeyActionMapping)this.GetItem(index); }
		}
	}
}
