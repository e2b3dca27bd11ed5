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
		}

		/// <summary>A named path through the points (types as in a GraphicsPath).</summary>
		public CarouselPath(string name, PointF[] points, byte[] types)
		{
			this.Name = name;
			this.Points = points;
			this.Types = types;
		}

		public string Name { get; set; }

		/// <summary>How many items the path shows at once.</summary>
		public int ItemSlots { get; set; }

		internal PointF[] Points { get; private set; } = new PointF[0];
		internal byte[] Types { get; private set; } = new byte[0];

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
