// Stand-in for the vendor control library (not its code): the pages a decoration shows on.
namespace Infragistics.Documents.Reports.Report
{
	public enum MasterRange
	{
		None,
		All,
		Odd,
		Even,
		First,
		Last
	}
}
