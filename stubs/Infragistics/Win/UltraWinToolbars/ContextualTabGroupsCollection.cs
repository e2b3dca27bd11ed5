// Stand-in for the vendor control library (not its code): the contextual tab groups of a ribbon.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class ContextualTabGroupsCollection : Collection<ContextualTabGroup>
	{
		public void AddRange(ContextualTabGroup[] groups)
		{
			foreach (ContextualTabGroup group in groups)
				this.Add(group);
		}
	}
}
