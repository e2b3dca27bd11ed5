// Stand-in for the vendor control library (not its code): the base of the appearance objects.
using System;

namespace Infragistics.Win
{
	[Serializable]
	public abstract class AppearanceBase
	{
		public abstract System.Drawing.Image ImageBackground { get; set; }
		public abstract ImageBackgroundOrigin ImageBackgroundOrigin { get; set; }
		public abstract ImageBackgroundStyle ImageBackgroundStyle { get; set; }
		public System.Drawing.Color BackColor { get; set; }
		public System.Drawing.Color BackColor2 { get; set; }
		public System.Drawing.Color BorderColor { get; set; }
		public System.Drawing.Color ForeColor { get; set; }
		public GradientStyle BackGradientStyle { get; set; }
		public HAlign TextHAlign { get; set; }

		/// <summary>True when any of the colors is set (the stand-in's test of a non-default appearance).</summary>
		public virtual bool ShouldSerialize()
		{
			return !this.BackColor.IsEmpty || !this.BackColor2.IsEmpty || !this.BorderColor.IsEmpty || !this.ForeColor.IsEmpty;
		}
	}
}
