// Stand-in for the vendor control library (not its code): the border lines around a report area.
namespace Infragistics.Documents.Reports.Report
{
	public class Borders
	{
		public Borders()
		{
		}

		public Borders(Infragistics.Documents.Reports.Graphics.Pen pen)
		{
			this.All = new Border(pen);
		}

		/// <summary>The same border on each side with rounded corners of the radius.</summary>
		public Borders(Infragistics.Documents.Reports.Graphics.Pen pen, float radius)
			: this(pen)
		{
			this.Corners = new Corners(pen, radius);
		}

		public Corners Corners { get; set; } = new Corners(null, 0);
		public Border Left { get; set; }
		public Border Top { get; set; }
		public Border Right { get; set; }
		public Border Bottom { get; set; }

		public Border All { get; set; }

		/// <summary>Marks the borders as shared; the stand-in keeps them as they are.</summary>
		public void Seal()
		{
		}
	}
}
