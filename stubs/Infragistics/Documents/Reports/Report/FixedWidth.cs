// Stand-in for the vendor control library (not its code): a width in points.
namespace Infragistics.Documents.Reports.Report
{
	public class FixedWidth : Width
	{
		public FixedWidth(float value)
		{
			this.Value = value;
		}

		/// <summary>Points.</summary>
		public float Value { get; private set; }
	}
}
