// Stand-in for the vendor control library (not its code): the header of a report band.
namespace Infragistics.Documents.Reports.Report.Band
{
	public interface IBandHeader
	{
		/// <summary>Shown again at the top of each page.</summary>
		bool Repeat { get; set; }
		bool Inner { get; set; }
		Height Height { get; set; }
		Background Background { get; set; }
		Borders Borders { get; set; }
		Paddings Paddings { get; set; }
		Text.IText AddText();

		Tree.ITree AddTree();
	}
}
