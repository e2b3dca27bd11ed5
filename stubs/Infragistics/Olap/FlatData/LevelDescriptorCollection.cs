// Stand-in for the vendor control library (not its code): the levels of a hierarchy descriptor, found by name.
using System.Collections.ObjectModel;

namespace Infragistics.Olap.FlatData
{
	public class LevelDescriptorCollection : KeyedCollection<string, LevelDescriptor>
	{
		protected override string GetKeyForItem(LevelDescriptor item)
		{
			return item.Name;
		}

		public bool TryGetItem(string name, out LevelDescriptor levelDescriptor)
		{
			levelDescriptor = this.Contains(name) ? this[name] : null;
			return levelDescriptor != null;
		}
	}
}
