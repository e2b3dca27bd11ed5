// Stand-in for the vendor control library (not its code): a navigation bar's action buttons.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.Misc
{
	public class UltraNavigationBarActionButtonsCollection : IEnumerable<UltraNavigationBarActionButton>
	{
		private readonly List<UltraNavigationBarActionButton> items = new List<UltraNavigationBarActionButton>();

		public int Count { get { return this.items.Count; } }
		public UltraNavigationBarActionButton this[int index] { get { return this.items[index]; } }

		public void Add(UltraNavigationBarActionButton button)
		{
			this.items.Add(button);
		}

		public IEnumerator<UltraNavigationBarActionButton> GetEnumerator() { return this.items.GetEnumerator(); }
		IEnumerator IEnumerable.GetEnumerator() { return this.GetEnumerator(); }
	}
}
