// Stand-in for the vendor control library (not its code): the data validation rules of a worksheet, each with the cells it applies to.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Documents.Excel
{
	public class DataValidationRuleCollection : IEnumerable<KeyValuePair<ListDataValidationRule, WorksheetRegion>>
	{
		private readonly List<KeyValuePair<ListDataValidationRule, WorksheetRegion>> rules = new List<KeyValuePair<ListDataValidationRule, WorksheetRegion>>();

		public int Count
		{
			get { return this.rules.Count; }
		}

		/// <summary>Applies the rule to the cells of the region.</summary>
		public void Add(ListDataValidationRule rule, WorksheetRegion region)
		{
			this.rules.Add(new KeyValuePair<ListDataValidationRule, WorksheetRegion>(rule, region));
		}

		public IEnumerator<KeyValuePair<ListDataValidationRule, WorksheetRegion>> GetEnumerator()
		{
			return this.rules.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
