// Stand-in for the vendor control library (not its code): where the content of a cell sits.
namespace Infragistics.Documents.Reports.Report
{
	public class ContentAlignment
	{
		public ContentAlignment()
		{
		}

		public ContentAlignment(Alignment horizontal, Alignment vertical)
		{
			this.Horizontal = horizontal;
			this.Vertical = vertical;
		}

		public Alignment Horizontal { get; set; }
		public Alignment Vertical { get; set; } = Alignment.Top;

		/// <summary>Marks the alignment as shared; the stand-in keeps it as it is.</summary>
		public void Seal()
		{
		}
	}
}
