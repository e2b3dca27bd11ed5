// Stand-in for the vendor control library (not its code): how a measure's values are combined.
namespace Infragistics.Olap
{
	public enum MeasureAggregation
	{
		Sum,
		Count,
		Min,
		Max,
		Average,
		Custom
	}
}
