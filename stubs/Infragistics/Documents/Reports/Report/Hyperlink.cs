// Stand-in for the vendor control library (not its code): a link from report content to an address or a target.
namespace Infragistics.Documents.Reports.Report
{
	public class Hyperlink
	{
		public Hyperlink(string url)
		{
			this.Url = url;
		}

		public Hyperlink(string target, bool local)
		{
			this.Url = target;
			this.Local = local;
		}

		public string Url { get; private set; }
		public bool Local { get; private set; }
	}
}
