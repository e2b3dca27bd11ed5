// Stand-in for the vendor control library (not its code): the document information of a report (title, author, custom properties).
namespace Infragistics.Documents.Reports.Report
{
	public class ReportInfo
	{
		internal readonly System.Collections.Generic.Dictionary<string, string> Properties = new System.Collections.Generic.Dictionary<string, string>();

		public string Title { get; set; }
		public string Author { get; set; }
		public string Creator { get; set; }
		public string Copyright { get; set; }
		public string Subject { get; set; }
		public string Keywords { get; set; }

		public void AddProperty(string name, string value)
		{
			this.Properties[name] = value;
		}
	}
}
