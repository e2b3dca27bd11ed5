// Stand-in for the vendor control library (not its code): a key mapped to an action of the week view.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule.WeekView
{
	public class KeyActionMapping : KeyActionMappingBase
	{
		public KeyActionMapping(Keys keyCode, UltraWeekViewAction actionCode, UltraWeekViewState stateDisallowed, UltraWeekViewState stateRequired, SpecialKeys specialKeysDisallowed, SpecialKeys specialKeysRequired)
			: base(keyCode, actionCode, (long)stateDisallowed, (long)stateRequired, specialKeysDisallowed, specialKeysRequired)
		{
		}
	}
}
