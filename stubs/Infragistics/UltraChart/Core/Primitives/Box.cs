// Stand-in for the vendor control library (not its code): a rectangle primitive.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Core.Primitives
{
	public class Box : Primitive
	{
		public Rectangle rect;

		public Box(Rectangle rect)
		{
			this.rect = rect;
		}

		public Box(Rectangle rect, LineStyle lineStyle) : this(rect)
		{
			this.lineStyle = lineStyle;
		}

		public Box(Point location, int width, int height, LineStyle lineStyle) : this(new Rectangle(location, new Size(width, height)), lineStyle)
		{
		}
	}
}
