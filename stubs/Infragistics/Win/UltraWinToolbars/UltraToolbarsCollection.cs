// Stand-in for the vendor control library (not its code): the toolbars of a toolbars manager.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbarsCollection : IEnumerable<UltraToolbar>
	{
		private readonly List<UltraToolbar> toolbars = new List<UltraToolbar>();

		public int Count
		{
			get { return this.toolbars.Count; }
		}

		public UltraToolbar this[int index]
		{
			get { return this.toolbars[index]; }
		}

		public void AddRange(UltraToolbar[] toolbars)
		{
			this.toolbars.AddRange(toolbars);
		}

		public IEnumerator<UltraToolbar> GetEnumerator()
		{
			return this.toolbars.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
