// Stand-in for the vendor control library (not its code): the lines connecting tree nodes.
namespace Infragistics.Documents.Reports.Report.Tree
{
	public class Lines
	{
		public Lines(Infragistics.Documents.Reports.Graphics.Pen pen)
		{
			this.Pen = pen;
		}

		public Infragistics.Documents.Reports.Graphics.Pen Pen { get; private set; }
	}
}
