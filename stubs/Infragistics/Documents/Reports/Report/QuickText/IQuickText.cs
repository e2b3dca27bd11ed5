// Stand-in for the vendor control library (not its code): a text in one font and brush.
namespace Infragistics.Documents.Reports.Report.QuickText
{
	public interface IQuickText
	{
		Infragistics.Documents.Reports.Graphics.Font Font { get; set; }
		Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		TextAlignment Alignment { get; set; }
	}
}
