// Stand-in for the vendor control library (not its code): the named references of a workbook.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Documents.Excel
{
	public class NamedReferenceCollection : IEnumerable<NamedReference>
	{
		private readonly List<NamedReference> references = new List<NamedReference>();

		public int Count
		{
			get { return this.references.Count; }
		}

		public NamedReference Add(string name, string formula)
		{
			if (this.Find(name) != null)
				throw new ArgumentException("The workbook already has a named reference '" + name + "'.", "name");
			NamedReference reference = new NamedReference(name, formula);
			this.references.Add(reference);
			return reference;
		}

		/// <summary>The reference of the name, ignoring case; null when there is none.</summary>
		public NamedReference Find(string name)
		{
			return this.references.Find(r => string.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase));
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
