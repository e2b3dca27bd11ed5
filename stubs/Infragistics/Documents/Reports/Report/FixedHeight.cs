// Stand-in for the vendor control library (not its code): a height in points.
namespace Infragistics.Documents.Reports.Report
{
	public class FixedHeight : Height
	{
		public FixedHeight(float value)
		{
			this.Value = value;
		}

		/// <summary>Points.</summary>
		public float Value { get; private set; }
	}
}
