// Stand-in for the vendor control library (not its code): a text primitive.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Core.Primitives
{
	public class Text : Primitive
	{
		public Point point;
		public string text;
		public LabelStyle labelStyle = new LabelStyle();

		public Text(Point point, string text)
		{
			this.point = point;
			this.text = text;
		}
	}
}
