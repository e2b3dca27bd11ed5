// Stand-in for the vendor control library (not its code): a property change notice (source, property id, triggering notice).
using System;

namespace Infragistics.Shared
{
	public class PropChangeInfo
	{
		public PropChangeInfo(object source, Enum propId, PropChangeInfo trigger)
		{
			this.Source = source;
			this.PropId = propId;
			this.Trigger = trigger;
		}

		public PropChangeInfo(object source, Enum propId) : this(source, propId, null)
		{
		}

		public object Source { get; private set; }
		public Enum PropId { get; private set; }
		public PropChangeInfo Trigger { get; private set; }
	}
}
