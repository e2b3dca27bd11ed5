// Stand-in for the vendor control library (not its code): a filter keeping the dates from the start of this year to today.
namespace Infragistics.Documents.Excel.Filtering
{
	public class YearToDateFilter : Filter
	{
		internal YearToDateFilter()
		{
		}

		public override string ToString()
		{
			return "YearToDate";
		}
	}
}
