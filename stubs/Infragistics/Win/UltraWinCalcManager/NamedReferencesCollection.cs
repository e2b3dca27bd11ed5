// Stand-in for the vendor control library (not its code): the calc manager's named references, by key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinCalcManager
{
	public class NamedReferencesCollection : IEnumerable<NamedReference>
	{
		private readonly UltraCalcManager calcManager;
		private readonly List<NamedReference> references = new List<NamedReference>();

		internal NamedReferencesCollection(UltraCalcManager calcManager)
		{
			this.calcManager = calcManager;
		}

		public int Count
		{
			get { return this.references.Count; }
		}

		/// <summary>The reference of that key (case-insensitive; null when there is none).</summary>
		public NamedReference this[string key]
		{
			get { return this.references.Find(r => string.Equals(r.Key, key, System.StringComparison.OrdinalIgnoreCase)); }
		}

		public NamedReference this[int index]
		{
			get { return this.references[index]; }
		}

		public NamedReference Add(string key, string formula)
		{
			NamedReference reference = new NamedReference(key, formula, null, null);
			this.Add(reference);
			return reference;
		}

		internal void Add(NamedReference reference)
		{
			reference.CalcManager = this.calcManager;
			this.references.Add(reference);
		}

		/// <summary>Adds the NamedReference objects (the designer's form).</summary>
		public void AddRange(object[] references)
		{
			foreach (object reference in references)
				this.Add((NamedReference)reference);
		}

		public IEnumerator<NamedReference> GetEnumerator()
		{
			return this.references.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
