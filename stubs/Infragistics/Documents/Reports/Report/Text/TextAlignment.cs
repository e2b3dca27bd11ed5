// Stand-in for the vendor control library (not its code): where text sits in its area.
namespace Infragistics.Documents.Reports.Report.Text
{
	public class TextAlignment
	{
		public Alignment Horizontal { get; set; }
		public Alignment Vertical { get; set; } = Alignment.Top;

		/// <summary>Marks the alignment as shared; the stand-in keeps it as it is.</summary>
		public void Seal()
		{
		}
	}
}
