// Stand-in for the vendor control library (not its code): whether an average filter keeps the values above or below the average.
namespace Infragistics.Documents.Excel.Filtering
{
	public enum AverageFilterType
	{
		AboveAverage,
		BelowAverage
	}
}
