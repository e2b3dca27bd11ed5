// Stand-in for the vendor control library (not its code): the child locations of a navigation bar location.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.Misc
{
	public class UltraNavigationBarLocationsCollection : IEnumerable<UltraNavigationBarLocation>
	{
		private readonly List<UltraNavigationBarLocation> items = new List<UltraNavigationBarLocation>();
		private readonly UltraNavigationBarLocation owner;

		internal UltraNavigationBarLocationsCollection(UltraNavigationBarLocation owner)
		{
			this.owner = owner;
		}

		public int Count { get { return this.items.Count; } }
		public UltraNavigationBarLocation this[int index] { get { return this.items[index]; } }

		public UltraNavigationBarLocation this[string key]
		{
			get { return this.items.Find(l => l.Key == key); }
		}

		public UltraNavigationBarLocation Add(string key, string text)
		{
			UltraNavigationBarLocation location = new UltraNavigationBarLocation(key, text) { Parent = this.owner };
			this.items.Add(location);
			return location;
		}

		public void Clear()
		{
			this.items.Clear();
		}

		public IEnumerator<UltraNavigationBarLocation> GetEnumerator() { return this.items.GetEnumerator(); }
		IEnumerator IEnumerable.GetEnumerator() { return this.GetEnumerator(); }
	}
}
