// Stand-in for the vendor control library (not its code): the base of the appearance objects.
using System;

namespace Infragistics.Win
{
	[Serializable]
	public abstract class AppearanceBase
	{
		public System.Drawing.Color BackColor { get; set; }
		public System.Drawing.Color BackColor2 { get; set; }
		public System.Drawing.Color BorderColor { get; set; }
		public System.Drawing.Color ForeColor { get; set; }
		public GradientStyle BackGradientStyle { get; set; }
		public HAlign TextHAlign { get; set; }
	}
}
