// Stand-in for the vendor control library (not its code): a border line.
using Infragistics.Documents.Reports.Graphics;

namespace Infragistics.Documents.Reports.Report
{
	public class Border
	{
		public Border(Pen pen)
		{
			this.Pen = pen;
		}

		public Pen Pen { get; private set; }
	}
}
