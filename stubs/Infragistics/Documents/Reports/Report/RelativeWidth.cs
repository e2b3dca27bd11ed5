// Stand-in for the vendor control library (not its code): a width in percent of the space available.
namespace Infragistics.Documents.Reports.Report
{
	public class RelativeWidth : Width
	{
		public RelativeWidth(float percent)
		{
			this.Value = percent;
		}

		public float Value { get; private set; }
	}
}
