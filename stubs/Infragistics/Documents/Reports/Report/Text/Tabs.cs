// Stand-in for the vendor control library (not its code): the tab stops of a text.
namespace Infragistics.Documents.Reports.Report.Text
{
	public class Tabs
	{
		internal readonly System.Collections.Generic.List<float> Stops = new System.Collections.Generic.List<float>();

		public void AddTab(float position)
		{
			this.Stops.Add(position);
		}
	}
}
