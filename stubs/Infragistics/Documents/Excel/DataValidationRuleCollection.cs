// Stand-in for the vendor control library (not its code): the data validation rules of a worksheet, each with the cells it applies to.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Documents.Excel
{
	public class DataValidationRuleCollection : IEnumerable<KeyValuePair<DataValidationRule, WorksheetRegion>>
	{
		private readonly List<KeyValuePair<DataValidationRule, WorksheetRegion>> rules = new List<KeyValuePair<DataValidationRule, WorksheetRegion>>();

		public int Count
		{
			get { return this.rules.Count; }
		}

		/// <summary>Applies the rule to the cells of the region.</summary>
		public void Add(DataValidationRule rule, WorksheetRegion region)
		{
			this.rules.Add(new KeyValuePair<DataValidationRule, WorksheetRegion>(rule, region));
		}

		/// <summary>Applies the rule to each region of the references.</summary>
		public void Add(DataValidationRule rule, WorksheetReferenceCollection references)
		{
			foreach (WorksheetRegion region in references)
				this.Add(rule, region);
		}

		public IEnumerator<KeyValuePair<DataValidationRule, WorksheetRegion>> GetEnumerator()
		{
			return this.rules.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
