// Stand-in for the vendor control library (not its code): describes a measure of a flat data source: its name, display format and aggregation.
namespace Infragistics.Olap.FlatData
{
	public class MeasureDescriptor
	{
		public MeasureDescriptor(string name)
		{
			this.Name = name;
		}

		public string Name { get; private set; }
		public string DisplayFormat { get; set; }
		public MeasureAggregation Aggregation { get; set; }
	}
}
