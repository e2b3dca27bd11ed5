// Stand-in for the vendor control library (not its code): the key mappings of the week view (holds what is added).
namespace Infragistics.Win.UltraWinSchedule.WeekView
{
	public class KeyActionMappings : KeyActionMappingsBase
	{
		public KeyActionMapping this[int index]
		{
			get { return (KeyActionMapping)this.GetItem(index); }
		}
	}
}
