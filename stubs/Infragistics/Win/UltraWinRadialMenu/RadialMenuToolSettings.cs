// Stand-in for the vendor control library (not its code): the appearances of radial menu tools (the menu's for all tools, a tool's for itself).
using System.Drawing;

namespace Infragistics.Win.UltraWinRadialMenu
{
	public class RadialMenuToolSettings
	{
		private Appearance appearance;
		private Appearance centerButtonAppearance;
		private Appearance drillDownButtonAppearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public Appearance CenterButtonAppearance
		{
			get { return this.centerButtonAppearance ?? (this.centerButtonAppearance = new Appearance()); }
			set { this.centerButtonAppearance = value; }
		}

		public Appearance DrillDownButtonAppearance
		{
			get { return this.drillDownButtonAppearance ?? (this.drillDownButtonAppearance = new Appearance()); }
			set { this.drillDownButtonAppearance = value; }
		}

		/// <summary>The colour in a color tool's image that is replaced by the tool's color.</summary>
		public Color ColorToolReplaceableColor { get; set; }
	}
}
