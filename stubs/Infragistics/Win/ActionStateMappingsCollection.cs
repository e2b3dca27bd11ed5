// Stand-in for the vendor control library (not its code): the action state mappings of a key action mappings collection.
using System.Collections.ObjectModel;

namespace Infragistics.Win
{
	public class ActionStateMappingsCollection : ReadOnlyCollection<ActionStateMapping>
	{
		public ActionStateMappingsCollection(ActionStateMapping[] mappings) : base(mappings)
		{
		}
	}
}
