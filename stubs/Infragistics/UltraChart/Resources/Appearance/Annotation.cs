// Stand-in for the vendor control library (not its code): base of a chart's annotations (kept with their settings; not drawn).
using System.Drawing;
using Infragistics.UltraChart.Core.Primitives;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public abstract class Annotation
	{
		private Location location = new Location();

		public Location Location
		{
			get { return this.location; }
			set { this.location = value; }
		}

		public string Text { get; set; }
		public bool Visible { get; set; } = true;

		/// <summary>The point an annotation attached to the primitive is drawn at: a data point's position, else the origin.</summary>
		public static Point GetRenderPointFromParent(Primitive parent)
		{
			DataPoint point = parent as DataPoint;
			return point != null ? point.point : Point.Empty;
		}
	}
}
