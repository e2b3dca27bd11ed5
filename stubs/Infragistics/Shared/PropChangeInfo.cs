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

		/// <summary>The first notice down the trigger chain (this one first) about the property, or null.</summary>
		public PropChangeInfo FindPropId(Enum propId)
		{
			for (PropChangeInfo info = this; info != null; info = info.Trigger)
				if (object.Equals(info.PropId, propId))
					return info;
			return null;
		}

		/// <summary>The source of the first notice down the trigger chain (this one first) whose source is of the type, or null.</summary>
		public object FindSource(Type type)
		{
			for (PropChangeInfo info = this; info != null; info = info.Trigger)
				if (type.IsInstanceOfType(info.Source))
					return info.Source;
			return null;
		}

		/// <summary>The first notice down the trigger chain (this one first) whose source is the object; with null, the notice the chain started from (the last one).</summary>
		public PropChangeInfo FindTrigger(object source)
		{
			PropChangeInfo info = this;
			if (source == null)
			{
				while (info.Trigger != null)
					info = info.Trigger;
				return info;
			}
			for (; info != null; info = info.Trigger)
				if (info.Source == source)
					return info;
			return null;
		}
	}
}
