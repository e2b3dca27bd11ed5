// Stand-in for the vendor control library (not its code): the owners of a calendar, besides its unassigned owner.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class OwnersCollection : Collection<Owner>
	{
		private readonly UltraCalendarInfo calendarInfo;

		internal OwnersCollection(UltraCalendarInfo calendarInfo)
		{
			this.calendarInfo = calendarInfo;
			this.UnassignedOwner = new Owner(string.Empty, "Unassigned") { CalendarInfo = calendarInfo };
		}

		/// <summary>The owner of the appointments that name no owner (key "").</summary>
		public Owner UnassignedOwner { get; private set; }

		protected override void InsertItem(int index, Owner item)
		{
			item.CalendarInfo = this.calendarInfo;
			base.InsertItem(index, item);
			this.OnOwnersChanged();
		}

		protected override void RemoveItem(int index)
		{
			base.RemoveItem(index);
			this.OnOwnersChanged();
		}

		protected override void ClearItems()
		{
			base.ClearItems();
			this.OnOwnersChanged();
		}

		private void OnOwnersChanged()
		{
			if (this.calendarInfo != null)
				this.calendarInfo.OnCalendarInfoChanged(new Infragistics.Shared.PropChangeInfo(this, PropertyIds.Owners));
		}

		public Owner Add(string key)
		{
			return this.Add(key, key);
		}

		public Owner Add(string key, string name)
		{
			Owner owner = new Owner(key, name);
			this.Add(owner);
			return owner;
		}

		/// <summary>Walks the unassigned owner, then the owners (a snapshot, so the collection may change meanwhile).</summary>
		public new OwnerEnumerator GetEnumerator()
		{
			System.Collections.Generic.List<Owner> owners = new System.Collections.Generic.List<Owner> { this.UnassignedOwner };
			owners.AddRange(this.Items);
			return new OwnerEnumerator(owners);
		}

		/// <summary>Walks a list of owners.</summary>
		public class OwnerEnumerator : System.Collections.Generic.IEnumerator<Owner>
		{
			private readonly System.Collections.Generic.List<Owner> owners;
			private int index = -1;

			internal OwnerEnumerator(System.Collections.Generic.List<Owner> owners)
			{
				this.owners = owners;
			}

			public Owner Current
			{
				get { return this.owners[this.index]; }
			}

			object System.Collections.IEnumerator.Current
			{
				get { return this.Current; }
			}

			public bool MoveNext()
			{
				return ++this.index < this.owners.Count;
			}

			public void Reset()
			{
				this.index = -1;
			}

			public void Dispose()
			{
			}
		}

		/// <summary>Whether an owner has the key.</summary>
		public bool Exists(string key)
		{
			foreach (Owner owner in this.Items)
				if (owner.Key == key)
					return true;
			return false;
		}

		/// <summary>The owner with the key ("" gives the unassigned owner), null if none.</summary>
		public Owner this[string key]
		{
			get
			{
				if (string.IsNullOrEmpty(key))
					return this.UnassignedOwner;
				foreach (Owner owner in this.Items)
					if (owner.Key == key)
						return owner;
				return null;
			}
		}
	}
}
