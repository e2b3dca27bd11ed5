// Stand-in for the vendor control library (not its code): a key mapped to an action of the tab control.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
	public class KeyActionMapping : KeyActionMappingBase
	{
		public KeyActionMapping(Keys keyCode, UltraTabControlAction actionCode, SpecialKeys specialKeysDisallowed, SpecialKeys specialKeysRequired)
			: base(keyCode, actionCode, 0, 0, specialKeysDisallowed, specialKeysRequired)
		{
		}
	}
}
