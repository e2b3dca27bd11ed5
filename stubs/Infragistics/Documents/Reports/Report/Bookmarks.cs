// Stand-in for the vendor control library (not its code): the bookmark (outline) levels of a report.
namespace Infragistics.Documents.Reports.Report
{
	public class Bookmarks
	{
		/// <summary>Whether each level shows opened.</summary>
		internal readonly System.Collections.Generic.List<bool> Levels = new System.Collections.Generic.List<bool>();

		public void AddLevel(bool expanded)
		{
			this.Levels.Add(expanded);
		}
	}
}
