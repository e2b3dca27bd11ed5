// Stand-in for the vendor control library (not its code): a list of keys (a gallery group's items, a gallery filter's groups).
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class KeysCollection : Collection<string>
	{
		public void AddRange(string[] keys)
		{
			foreach (string key in keys)
				this.Add(key);
		}
	}
}
