// Stand-in for the vendor control library (not its code): a filter keeping the values above or below the column's average.
namespace Infragistics.Documents.Excel.Filtering
{
	public class AverageFilter : Filter
	{
		internal AverageFilter(AverageFilterType type)
		{
			this.Type = type;
		}

		public AverageFilterType Type { get; private set; }

		public override string ToString()
		{
			return this.Type.ToString();
		}
	}
}
