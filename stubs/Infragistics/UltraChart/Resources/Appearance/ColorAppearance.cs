// Stand-in for the vendor control library (not its code): how a chart colors its data.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ColorAppearance
	{
		private SkinAppearance skin = new SkinAppearance();

		public SkinAppearance Skin
		{
			get { return this.skin; }
			set { this.skin = value; }
		}

		public byte AlphaLevel { get; set; }
		public Color ColorBegin { get; set; }
		public Color ColorEnd { get; set; }
		public Color[] CustomPalette { get; set; }
		public ColorModels ModelStyle { get; set; }
	}
}
