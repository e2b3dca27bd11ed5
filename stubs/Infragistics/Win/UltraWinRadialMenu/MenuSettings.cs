// Stand-in for the vendor control library (not its code): the size and wedge layout settings of a radial menu; each change counts up Version.
using System.Drawing;
using Infragistics.Win.UltraWinRadialMenu.Internal;
using Infragistics.Win.UltraWinRadialMenu.Shared;

namespace Infragistics.Win.UltraWinRadialMenu
{
	public class MenuSettings : IMenuSettings
	{
		private Size size = new Size(200, 200);
		private SizeF centerButtonImageSize = new SizeF(16, 16);
		private int wedgeCount = 8;
		private int outerRingThickness = 20;
		private float rotationInDegrees;
		private float rotationAsPercentageOfWedge;
		private int wedgeSpacingInDegrees;
		private GraphicsPathMenuMetrics metrics;

		public Size Size
		{
			get { return this.size; }
			set { this.size = value; this.Version++; }
		}

		public SizeF CenterButtonImageSize
		{
			get { return this.centerButtonImageSize; }
			set { this.centerButtonImageSize = value; this.Version++; }
		}

		public int WedgeCount
		{
			get { return this.wedgeCount; }
			set { this.wedgeCount = value; this.Version++; }
		}

		public int OuterRingThickness
		{
			get { return this.outerRingThickness; }
			set { this.outerRingThickness = value; this.Version++; }
		}

		public float RotationInDegrees
		{
			get { return this.rotationInDegrees; }
			set { this.rotationInDegrees = value; this.Version++; }
		}

		public float RotationAsPercentageOfWedge
		{
			get { return this.rotationAsPercentageOfWedge; }
			set { this.rotationAsPercentageOfWedge = value; this.Version++; }
		}

		public int WedgeSpacingInDegrees
		{
			get { return this.wedgeSpacingInDegrees; }
			set { this.wedgeSpacingInDegrees = value; this.Version++; }
		}

		public Appearance Appearance { get { return this.appearance ?? (this.appearance = new Appearance()); } set { this.appearance = value; } }
		public Appearance InnerRingAppearance { get { return this.innerRingAppearance ?? (this.innerRingAppearance = new Appearance()); } set { this.innerRingAppearance = value; } }
		public Appearance OuterRingAppearance { get { return this.outerRingAppearance ?? (this.outerRingAppearance = new Appearance()); } set { this.outerRingAppearance = value; } }
		private Appearance appearance;
		private Appearance innerRingAppearance;
		private Appearance outerRingAppearance;

		private int version;

		/// <summary>Counts the changes of the settings; each change raises Changed (the menu shows it).</summary>
		public int Version
		{
			get { return this.version; }
			private set
			{
				this.version = value;
				if (this.Changed != null)
					this.Changed(this, System.EventArgs.Empty);
			}
		}

		internal event System.EventHandler Changed;

		/// <summary>The geometry of the menu for these settings.</summary>
		internal GraphicsPathMenuMetrics Metrics
		{
			get { return this.metrics ?? (this.metrics = new GraphicsPathMenuMetrics(this)); }
		}
	}
}
