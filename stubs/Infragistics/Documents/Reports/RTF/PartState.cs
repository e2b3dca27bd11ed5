// Stand-in for the vendor control library (not its code): whether document or section settings changed.
namespace Infragistics.Documents.Reports.RTF
{
	public class PartState
	{
		public bool Changed { get; set; }
	}
}
