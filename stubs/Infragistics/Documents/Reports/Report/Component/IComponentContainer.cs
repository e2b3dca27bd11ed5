// Stand-in for the vendor control library (not its code): a report element that holds components.
namespace Infragistics.Documents.Reports.Report.Component
{
	public interface IComponentContainer
	{
	}
}
