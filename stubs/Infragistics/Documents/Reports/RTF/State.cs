// Stand-in for the vendor control library (not its code): the settings in force while an RTF file is read.
namespace Infragistics.Documents.Reports.RTF
{
	public class State
	{
		public bool Changed { get; set; }
		public PartState Document { get; } = new PartState();
		public PartState Section { get; } = new PartState();
		public Paragraph Paragraph { get; internal set; } = new Paragraph();
		public Character Character { get; internal set; } = new Character();
	}
}
