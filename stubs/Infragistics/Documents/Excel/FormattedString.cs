// Stand-in for the vendor control library (not its code): text that can carry formatting runs (kept as its plain text).
namespace Infragistics.Documents.Excel
{
	public class FormattedString
	{
		public FormattedString(string unformattedString)
		{
			this.UnformattedString = unformattedString;
		}

		public string UnformattedString { get; set; }

		public override string ToString()
		{
			return this.UnformattedString;
		}
	}
}
