// Stand-in for the vendor control library (not its code): one key-to-action mapping (key, action, states and modifier keys it needs or forbids).
using System;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public abstract class KeyActionMappingBase
	{
		protected KeyActionMappingBase(Keys keyCode, Enum actionCode, long stateDisallowed, long stateRequired,
			SpecialKeys specialKeysDisallowed, SpecialKeys specialKeysRequired)
		{
			this.KeyCode = keyCode;
			this.ActionCode = actionCode;
			this.StateDisallowed = stateDisallowed;
			this.StateRequired = stateRequired;
			this.SpecialKeysDisallowed = specialKeysDisallowed;
			this.SpecialKeysRequired = specialKeysRequired;
		}

		public Keys KeyCode { get; set; }
		public Enum ActionCode { get; set; }
		public long StateDisallowed { get; set; }
		public long StateRequired { get; set; }
		public SpecialKeys SpecialKeysDisallowed { get; set; }
		public SpecialKeys SpecialKeysRequired { get; set; }
	}
}
