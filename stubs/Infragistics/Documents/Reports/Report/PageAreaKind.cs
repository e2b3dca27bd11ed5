// Stand-in for the vendor control library (not its code): the kinds of page areas.
namespace Infragistics.Documents.Reports.Report
{
	internal enum PageAreaKind
	{
		Header,
		Footer,
		Stationery,
		Decoration,
		Page
	}
}
