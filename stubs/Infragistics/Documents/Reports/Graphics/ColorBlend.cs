// Stand-in for the vendor control library (not its code): the colours of a gradient at positions from 0 to 1.
using System.Collections.Generic;

namespace Infragistics.Documents.Reports.Graphics
{
	public class ColorBlend
	{
		private readonly List<Color> colors = new List<Color>();
		private readonly List<float> positions = new List<float>();

		/// <summary>The GDI+ blend gives the capacity only; colours are added with Add.</summary>
		public ColorBlend()
		{
		}

		public ColorBlend(System.Drawing.Drawing2D.ColorBlend blend)
		{
		}

		public IList<Color> Colors
		{
			get { return this.colors; }
		}

		public IList<float> Positions
		{
			get { return this.positions; }
		}

		public void Add(Color color, float position)
		{
			this.colors.Add(color);
			this.positions.Add(position);
		}
	}
}
