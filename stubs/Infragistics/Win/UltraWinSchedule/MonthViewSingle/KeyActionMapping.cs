// Stand-in for the vendor control library (not its code): a key mapped to an action of the month view.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule.MonthViewSingle
{
	public class KeyActionMapping : KeyActionMappingBase
	{
		public KeyActionMapping(Keys keyCode, UltraMonthViewSingleAction actionCode, UltraMonthViewSingleState stateDisallowed, UltraMonthViewSingleState stateRequired, SpecialKeys specialKeysDisallowed, SpecialKeys specialKeysRequired)
			: base(keyCode, actionCode, (long)stateDisallowed, (long)stateRequired, specialKeysDisallowed, specialKeysRequired)
		{
		}
	}
}
