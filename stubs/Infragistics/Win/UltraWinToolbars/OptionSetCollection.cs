// Stand-in for the vendor control library (not its code): the option sets of a toolbars manager, looked up by key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class OptionSetCollection : IEnumerable<OptionSet>
	{
		private readonly List<OptionSet> optionSets = new List<OptionSet>();

		public int Count
		{
			get { return this.optionSets.Count; }
		}

		/// <summary>The option set with the key, else null.</summary>
		public OptionSet this[string key]
		{
			get { return this.optionSets.Find(o => o.Key == key); }
		}

		public bool Exists(string key)
		{
			return this.optionSets.Exists(o => o.Key == key);
		}

		public void Add(OptionSet optionSet)
		{
			this.optionSets.Add(optionSet);
		}

		public IEnumerator<OptionSet> GetEnumerator()
		{
			return this.optionSets.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
