// Stand-in for the vendor control library (not its code): a bulleted or numbered list.
namespace Infragistics.Documents.Reports.Report.List
{
	public interface IList
	{
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		float Interval { get; set; }
		Bullets Bullets { get; set; }
		IListItem AddItem();
		void ApplyPattern(ListPattern pattern);
	}
}
