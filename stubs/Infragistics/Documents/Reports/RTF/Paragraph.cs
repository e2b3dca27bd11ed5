// Stand-in for the vendor control library (not its code): the paragraph settings in force.
namespace Infragistics.Documents.Reports.RTF
{
	public class Paragraph
	{
		public bool Changed { get; set; }
		public ParagraphAlignment Alignment { get; set; }
		public int FirstIndent { get; set; }
		public int LeftIndent { get; set; }
		public int RightIndent { get; set; }
	}
}
