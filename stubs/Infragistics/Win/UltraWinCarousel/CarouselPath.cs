// Stand-in for the vendor control library (not its code): the path a carousel's items follow, with its opacity and scaling stops.
using System.Drawing;

namespace Infragistics.Win.UltraWinCarousel
{
	public class CarouselPath
	{
		private readonly PathOpacityStopsCollection opacityStops = new PathOpacityStopsCollection();
		private readonly PathScalingStopsCollection scalingStops = new PathScalingStopsCollection();

		public CarouselPath()
		{
			this.opacityStops.CollectionChanged += (sender, e) => this.OnChanged();
			this.scalingStops.CollectionChanged += (sender, e) => this.OnChanged();
		}

		/// <summary>A named path through the points (types as in a GraphicsPath).</summary>
		public CarouselPath(string name, PointF[] points, byte[] types) : this()
		{
			this.Name = name;
			this.pathData.Points = points;
			this.pathData.Types = types;
		}

		private readonly System.Drawing.Drawing2D.PathData pathData = new System.Drawing.Drawing2D.PathData { Points = new PointF[0], Types = new byte[0] };

		/// <summary>The path's points and their types (as in a GraphicsPath), which the designer sets.</summary>
		public System.Drawing.Drawing2D.PathData PathData
		{
			get { return this.pathData; }
		}

		/// <summary>Raised after the item slots, margin or stops change (the carousel showing the path repaints).</summary>
		internal event System.EventHandler Changed;

		private void OnChanged()
		{
			if (this.Changed != null)
				this.Changed(this, System.EventArgs.Empty);
		}

		private System.Windows.Forms.Padding pathMargin;

		/// <summary>The space kept free around the path.</summary>
		public System.Windows.Forms.Padding PathMargin
		{
			get { return this.pathMargin; }
			set
			{
				this.pathMargin = value;
				this.OnChanged();
			}
		}

		/// <summary>Removes the scaling stops set on the path.</summary>
		public void ResetScalingStops()
		{
			this.scalingStops.Clear();
		}

		/// <summary>Removes the opacity stops set on the path.</summary>
		public void ResetOpacityStops()
		{
			this.opacityStops.Clear();
		}

		public string Name { get; set; }

		private int itemSlots;

		/// <summary>How many items the path shows at once.</summary>
		public int ItemSlots
		{
			get { return this.itemSlots; }
			set
			{
				this.itemSlots = value;
				this.OnChanged();
			}
		}

		internal PointF[] Points
		{
			get { return this.pathData.Points ?? new PointF[0]; }
		}

		internal byte[] Types
		{
			get { return this.pathData.Types ?? new byte[0]; }
		}

		public PathOpacityStopsCollection OpacityStops
		{
			get { return this.opacityStops; }
		}

		public PathScalingStopsCollection ScalingStops
		{
			get { return this.scalingStops; }
		}
	}
}
