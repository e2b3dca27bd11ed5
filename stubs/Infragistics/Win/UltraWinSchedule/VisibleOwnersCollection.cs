// Stand-in for the vendor control library (not its code): the visible owners of a calendar (the unassigned owner first when visible).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class VisibleOwnersCollection : IEnumerable<Owner>
	{
		private readonly UltraCalendarInfo calendarInfo;

		internal VisibleOwnersCollection(UltraCalendarInfo calendarInfo)
		{
			this.calendarInfo = calendarInfo;
		}

		private List<Owner> Current()
		{
			List<Owner> visible = new List<Owner>();
			// The owners walk the unassigned owner first.
			foreach (Owner owner in this.calendarInfo.Owners)
				if (owner.Visible)
					visible.Add(owner);
			return visible;
		}

		public int Count
		{
			get { return this.Current().Count; }
		}

		public Owner this[int index]
		{
			get { return this.Current()[index]; }
		}

		public OwnersCollection.OwnerEnumerator GetEnumerator()
		{
			return new OwnersCollection.OwnerEnumerator(this.Current());
		}

		IEnumerator<Owner> IEnumerable<Owner>.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
