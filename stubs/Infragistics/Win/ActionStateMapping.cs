// Stand-in for the vendor control library (not its code): the states an action needs or forbids.
using System;

namespace Infragistics.Win
{
	public class ActionStateMapping
	{
		public ActionStateMapping(Enum actionCode, long stateDisallowed, long stateRequired)
		{
			this.ActionCode = actionCode;
			this.StateDisallowed = stateDisallowed;
			this.StateRequired = stateRequired;
		}

		public Enum ActionCode { get; private set; }
		public long StateDisallowed { get; private set; }
		public long StateRequired { get; private set; }
	}
}
