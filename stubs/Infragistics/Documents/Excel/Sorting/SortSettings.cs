// Stand-in for the vendor control library (not its code): the sort of a table or filter region.
namespace Infragistics.Documents.Excel.Sorting
{
	public class SortSettings<T>
	{
		private readonly SortConditionCollection<T> sortConditions = new SortConditionCollection<T>();

		public bool CaseSensitive { get; set; }

		public SortConditionCollection<T> SortConditions
		{
			get { return this.sortConditions; }
		}
	}
}
