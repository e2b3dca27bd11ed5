// Stand-in for the vendor control library (not its code): the sort conditions of a sort, keyed by what they sort on.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Documents.Excel.Sorting
{
	public class SortConditionCollection<T> : IEnumerable<KeyValuePair<T, SortCondition>>
	{
		private readonly List<KeyValuePair<T, SortCondition>> conditions = new List<KeyValuePair<T, SortCondition>>();

		/// <summary>Called after the conditions change (the worksheet's sort settings sort their region again).</summary>
		internal Action Changed { get; set; }

		private void OnChanged()
		{
			if (this.Changed != null)
				this.Changed();
		}

		public int Count
		{
			get { return this.conditions.Count; }
		}

		public KeyValuePair<T, SortCondition> this[int index]
		{
			get { return this.conditions[index]; }
		}

		// A column or row can be sorted on only once.
		public void Add(T sortKey, SortCondition sortCondition)
		{
			if (this.conditions.Exists(c => Equals(c.Key, sortKey)))
				throw new ArgumentException("The item is already sorted.", "sortKey");
			this.conditions.Add(new KeyValuePair<T, SortCondition>(sortKey, sortCondition));
			this.OnChanged();
		}

		// All or nothing: a key given twice (or already present) adds none of them.
		public void AddRange(IEnumerable<KeyValuePair<T, SortCondition>> sortConditions)
		{
			List<KeyValuePair<T, SortCondition>> added = new List<KeyValuePair<T, SortCondition>>(sortConditions);
			for (int i = 0; i < added.Count; i++)
				if (this.conditions.Exists(c => Equals(c.Key, added[i].Key)) || added.FindIndex(c => Equals(c.Key, added[i].Key)) != i)
					throw new ArgumentException("The item is already sorted.", "sortConditions");
			this.conditions.AddRange(added);
			this.OnChanged();
		}

		public void Clear()
		{
			this.conditions.Clear();
			this.OnChanged();
		}

		public IEnumerator<KeyValuePair<T, SortCondition>> GetEnumerator()
		{
			return this.conditions.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
