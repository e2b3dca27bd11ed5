/*
 * Checks the carousel path manager on a small L-shaped path: where an item lands, how opaque it is
 * and how it is scaled at a share of the path's length. It also checks that the stored-path binder
 * resolves carousel types only from the carousel library. Each test builds its manager through one
 * helper. Where a stop is added after a first query, the matching cache is marked dirty before
 * asking again.
 */
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Infragistics.Win.UltraWinCarousel;
using Infragistics.Win.UltraWinCarousel.Pathing;
using Infragistics.Win.UltraWinCarousel.Serialization;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 302_InfragisticsWinUltraWinCarousel: the path manager (points, opacity and scaling along the
	// path) and the binder for stored carousel paths.
	public class UltraCarouselTests
	{
		// An L-shaped path in unit coordinates: right along the top, then down the right edge.
		private static PathManager Manager(UltraCarousel carousel, Padding margin)
		{
			carousel.Metrics.VisibleRangeLength = 1000;
			carousel.Metrics.PathMarginResolved = margin;
			using (GraphicsPath path = new GraphicsPath())
			{
				path.AddLines(new[] { new PointF(0, 0), new PointF(1, 0), new PointF(1, 1) });
				return new PathManager(carousel, path, new Size(110, 110));
			}
		}

		[Fact]
		public void PointAlongPath_FollowsTheScaledPathInsideTheMargin()
		{
			PathManager manager = Manager(new UltraCarousel(), new Padding(10, 10, 0, 0));

			// The margin leaves a 100 by 100 area starting at (10,10), and the path is two units
			// long. So 0.25 is halfway along the top edge, (60,10), and 0.75 is halfway down the
			// right edge, (110,60).
			Assert.Equal(new Point(10, 10), manager.GetPointAtPercentageAlongPath(0f));
			Assert.Equal(new Point(60, 10), manager.GetPointAtPercentageAlongPath(0.25f));
			Assert.Equal(new Point(110, 60), manager.GetPointAtPercentageAlongPath(0.75f));
		}

		[Fact]
		public void Alpha_IsInterpolatedBetweenStops_AndNoneOffThePath()
		{
			UltraCarousel carousel = new UltraCarousel();
			carousel.Path.OpacityStops.Add(new PathOpacityStop { Percentage = 0.2f, Opacity = 1f });
			carousel.Path.OpacityStops.Add(new PathOpacityStop { Percentage = 0.6f, Opacity = 0.5f });
			PathManager manager = Manager(carousel, Padding.Empty);

			// Halfway between the stops the opacity is 0.75, and 0.75 × 255 = 191.25 gives 191.
			// Before the first stop its opacity of 1 holds. After the last stop its 0.5 gives 127,
			// and 1.5 lies off the path.
			Assert.Equal((short)191, manager.GetAlphaAtPercentageAlongPath(0.4f));
			Assert.Equal((short)255, manager.GetAlphaAtPercentageAlongPath(0.1f));
			Assert.Equal((short)127, manager.GetAlphaAtPercentageAlongPath(0.9f));
			Assert.Equal((short)0, manager.GetAlphaAtPercentageAlongPath(1.5f));
		}

		[Fact]
		public void Alpha_NeverGoesBelowTwoOnThePath_AndIsFullWithoutStops()
		{
			UltraCarousel carousel = new UltraCarousel();
			PathManager manager = Manager(carousel, Padding.Empty);
			Assert.Equal((short)255, manager.GetAlphaAtPercentageAlongPath(0.5f));

			carousel.Path.OpacityStops.Add(new PathOpacityStop { Percentage = 0.5f, Opacity = 0f });
			// The first query ran before this stop existed, so the alpha cache is marked dirty
			// before asking again.
			manager.DirtyAlphaCache();

			// A stop with opacity zero still yields an alpha of 2 on the path.
			Assert.Equal((short)2, manager.GetAlphaAtPercentageAlongPath(0.5f));
		}

		[Fact]
		public void Scale_IsOneWithoutStops_TheOneStopsValue_AndInterpolatedBetweenStops()
		{
			UltraCarousel carousel = new UltraCarousel();
			PathManager manager = Manager(carousel, Padding.Empty);
			Assert.Equal(1f, manager.GetScaleAtPercentageAlongPath(0.3f));

			carousel.Path.ScalingStops.Add(new PathScalingStop { Percentage = 0f, Scaling = 0.5f });
			manager.DirtyScaleCache();
			// A single stop sets the scale at every point of the path, not only at its own
			// percentage.
			Assert.Equal(0.5f, manager.GetScaleAtPercentageAlongPath(0.3f));

			carousel.Path.ScalingStops.Add(new PathScalingStop { Percentage = 1f, Scaling = 1.5f });
			manager.DirtyScaleCache();
			// Between 0.5 at the start and 1.5 at the end, the midpoint gives 1; a point before
			// the path gets 0.
			Assert.Equal(1f, manager.GetScaleAtPercentageAlongPath(0.5f), 5);
			Assert.Equal(0f, manager.GetScaleAtPercentageAlongPath(-0.1f));
		}

		[Fact]
		public void Binder_RebindsCarouselTypesToTheLoadedAssembly_AndLeavesOthersToTheFormatter()
		{
			CarouselPathBinder binder = new CarouselPathBinder();

			Assert.Equal(typeof(CarouselPath), binder.BindToType("Infragistics.Win.UltraWinCarousel.v20.2, Version=20.2.20202.14", typeof(CarouselPath).FullName));
			// A type name the carousel library lacks, or any other assembly, yields null, which
			// leaves the type to the formatter's own binding.
			Assert.Null(binder.BindToType("Infragistics.Win.UltraWinCarousel.v20.2", "Infragistics.Win.UltraWinCarousel.NoSuchType"));
			Assert.Null(binder.BindToType("OtherLibrary", typeof(CarouselPath).FullName));
		}
	}
}
