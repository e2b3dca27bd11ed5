// Stand-in for the vendor control library (not its code): the border lines around a report area.
namespace Infragistics.Documents.Reports.Report
{
	public class Borders
	{
		public Border All { get; set; }

		/// <summary>Marks the borders as shared; the stand-in keeps them as they are.</summary>
		public void Seal()
		{
		}
	}
}
