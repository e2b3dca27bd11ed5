// Stand-in for the vendor control library (not its code): the column sets of a tree, looked up by index or key.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeColumnSetsCollection : Collection<UltraTreeColumnSet>
	{
		/// <summary>The tree whose column settings hold the sets (a set added belongs to it).</summary>
		internal UltraTree Tree { get; set; }

		protected override void InsertItem(int index, UltraTreeColumnSet item)
		{
			if (item != null && this.Tree != null)
				item.Control = this.Tree;
			base.InsertItem(index, item);
		}

		public UltraTreeColumnSet this[string key]
		{
			get
			{
				foreach (UltraTreeColumnSet columnSet in this)
					if (columnSet.Key == key)
						return columnSet;
				return null;
			}
		}
	}
}
