// Stand-in for the vendor control library (not its code): named appearances of a control.
using System.Collections.ObjectModel;

namespace Infragistics.Win
{
	/// <summary>
	/// Appearances are found by the key given to Add, others by their hash code.
	/// </summary>
	public class AppearancesCollection : KeyedCollection<string, Appearance>
	{
		public Appearance Add(string key)
		{
			Appearance appearance = new Appearance();
			this.keys[appearance] = key;
			this.Add(appearance);
			return appearance;
		}

		private readonly System.Collections.Generic.Dictionary<Appearance, string> keys = new System.Collections.Generic.Dictionary<Appearance, string>();

		protected override string GetKeyForItem(Appearance item)
		{
			string key;
			return this.keys.TryGetValue(item, out key) ? key : item.GetHashCode().ToString();
		}
		public bool Exists(string key)
		{
			return this.Contains(key);
		}
	}
}
