// Stand-in for the vendor control library (not its code): the value lists of a control, looked up by key.
using System.Collections.ObjectModel;

namespace Infragistics.Win
{
	public class ValueListsCollection : Collection<ValueList>
	{
		public ValueList this[string key]
		{
			get
			{
				foreach (ValueList list in this)
					if (list.Key == key)
						return list;
				throw new System.ArgumentException("No value list with the key '" + key + "'.", "key");
			}
		}

		/// <summary>Whether a value list with the key is in the collection.</summary>
		public bool Exists(string key)
		{
			foreach (ValueList list in this)
				if (list.Key == key)
					return true;
			return false;
		}

		public ValueList Add(string key)
		{
			ValueList list = new ValueList(key);
			this.Add(list);
			return list;
		}
	}
}
