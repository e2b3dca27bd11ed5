// Stand-in for the vendor control library (not its code): the column sets of a tree, looked up by index or key.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreeColumnSetsCollection : Collection<UltraTreeColumnSet>
	{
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
