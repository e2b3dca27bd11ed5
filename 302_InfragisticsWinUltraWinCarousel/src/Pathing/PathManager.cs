/*
 * Maps a fraction of the way along a path, from 0 to 1, to a pixel point, a scale factor and an
 * alpha level, caching each result by a rounded integer position. Initialize clones the path,
 * scales it into the drawing area less the margin, and flattens it into straight segments. From
 * that path it builds a running-length table that CalculatePathPoint walks to find the segment
 * holding a position. Scale and alpha come from interpolating the carousel's scaling and opacity
 * stops. The Dirty methods drop the caches, which rebuild lazily on next access.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Infragistics.Win.UltraWinCarousel;
using System.Diagnostics;

namespace Infragistics.Win.UltraWinCarousel.Pathing
{
	/// <summary>
	/// Manages a path and caches the points, scaling and opacity along it.
	/// </summary>
	internal class PathManager
	{
		#region Member Variables

		/// <summary>
		/// Position count used when the carousel has been collected, so percentage 0.5 becomes key
		/// 5000.
		/// </summary>
		private const int DefaultTotalNumberOfVisiblePositions = 10000;
		/// <summary>
		/// Divisor in ScalePath; at 1, a path coordinate of 1 maps to the full drawing width or
		/// height.
		/// </summary>
		private const int DefaultPathControlSize = 1;

		private GraphicsPath path;
		/// <summary>
		/// Running length of the flattened path at each point, in the same order as
		/// path.PathPoints; the first entry is always 0.
		/// </summary>
		private List<double> aggregatePathLengths; 
		
		/// <summary>
		/// Keyed by the rounded position from GetPointAtPercentageAlongPath, as are the alpha and
		/// scale caches.
		/// </summary>
		private Dictionary<int, Point>	pathPoints;

		/// <summary>
		/// Held weakly, so when the carousel is gone Carousel returns null and
		/// TotalNumberOfVisiblePositions falls back to the default.
		/// </summary>
		private WeakReference owner;
		private Dictionary<int, short> alphaCache;
		private Dictionary<int, float> scaleCache;
		private Padding margin;
		#endregion // Member Variables

		#region Constructor

		internal PathManager(UltraCarousel carousel, GraphicsPath path, Size drawingAreaSize)
		{
			this.owner = new WeakReference(carousel);
			this.Initialize(path, drawingAreaSize, carousel.Metrics.PathMarginResolved);
		}

		#endregion // Constructor

		#region Properties

		#region AggregatePathLengths

		private List<double> AggregatePathLengths
		{
			get
			{
				if (this.aggregatePathLengths == null)
					this.aggregatePathLengths = this.CalculateAggregatePathLengths();

				return this.aggregatePathLengths;
			}
		}
		#endregion // AggregatePathLengths

		#region AlphaCache

		private Dictionary<int, short> AlphaCache
		{
			get
			{
				if (null == this.alphaCache)
					this.alphaCache = new Dictionary<int, short>(this.TotalNumberOfVisiblePositions);

				return this.alphaCache;
			}
		}
		#endregion // AlphaCache

		#region Carousel

		private UltraCarousel Carousel
		{
			get
			{
				if (this.owner != null && this.owner.IsAlive)
					return this.owner.Target as UltraCarousel;

				return null;
			}
		}
		#endregion // Carousel

		#region PathPoints

		private Dictionary<int, Point> PathPoints
		{
			get
			{
				if (null == this.pathPoints)
					this.pathPoints = new Dictionary<int, Point>(this.TotalNumberOfVisiblePositions);

				return this.pathPoints;
			}
		}
		#endregion // PathPoints

		#region ScaleCache

		private Dictionary<int, float> ScaleCache
		{
			get
			{
				if (null == this.scaleCache)
					this.scaleCache = new Dictionary<int, float>(this.TotalNumberOfVisiblePositions);

				return this.scaleCache;
			}
		}
		#endregion // ScaleCache

		#region TotalNumberOfVisiblePositions

		private int TotalNumberOfVisiblePositions
		{
			get
			{
				UltraCarousel carousel = this.Carousel;

				if (carousel != null)
					return carousel.Metrics.VisibleRangeLength;

				return DefaultTotalNumberOfVisiblePositions;
			}
		}
		#endregion // TotalNumberOfVisiblePositions

		#region Path

		internal GraphicsPath Path
		{
			get
			{
				return this.path;
			}
		}
		#endregion // Path
		#endregion // Properties

		#region Private Methods

		#region CalculateAggregatePathLengths
		/// <summary>
		/// Sums segment lengths point by point; for points (0,0), (3,4), (3,10) the list is [0, 5,
		/// 11], and an empty path gives an empty list.
		/// </summary>
		private List<double> CalculateAggregatePathLengths()
		{
			if (this.path == null)
				return null;

			List<double> lengths = new List<double>();
			double accumLength = 0;
			Nullable<PointF> lastPoint = null;
			if (this.path.PointCount > 0)
			{
				foreach (PointF pathPoint in this.path.PathPoints)
				{
					if (lastPoint != null)
						accumLength += CalculateDistanceBetweenPoints(lastPoint.Value, pathPoint);

					lengths.Add(accumLength);

					lastPoint = pathPoint;
				}
			}

			return lengths;
		}
		#endregion // CalculateAggregatePathLengths

		#region CalculateAlpha

		/// <summary>
		/// Returns 0 outside [0,1]; otherwise it interpolates the opacity stops and scales the
		/// result to 0..255 with a floor of 2. It reads this.Carousel.Path, so the carousel must
		/// still be alive.
		/// </summary>
		private short CalculateAlpha(float percentage)
		{
			if (percentage < 0.0f || percentage > 1.0f)
				return 0;

			float oppacityNormalized;
			PathOpacityStopsCollection opacityStops = this.Carousel.Path.OpacityStops;
			switch (opacityStops.Count)
			{
				// If no stops specified the assume they are meant to see 100% all throughout.
				//
				case 0:
					oppacityNormalized = 1.0f;
					break;

				// If only one stop then we don't need to figure out in between so just use the
				// value of the specified stop; we still process to handle the "clamping"
				//
				case 1:
					oppacityNormalized = opacityStops[0].Opacity;
					break;

				default:
					PathOpacityStop prev = null, curr = null;
					// Walks the stops as if ordered by Percentage: curr ends as the first stop
					// past the percentage, and prev as the last stop at or before it.
					for (int i = 0; i < opacityStops.Count; i++)
					{
						curr = opacityStops[i];
						if (percentage < curr.Percentage)
							break;

						prev = curr;
					}

					// A null prev means the percentage is before the first stop; prev equal to
					// curr means no stop came after it. In both cases the nearest stop's opacity
					// is used unchanged.
					if (prev == null || prev == curr || prev.Opacity == curr.Opacity)
					{
						oppacityNormalized = curr.Opacity;
					}
					else
					{
						// With stops (0.2, opacity 1.0) and (0.6, opacity 0.2) at percentage 0.4,
						// the fraction is 0.5. The opacity is 1.0 - 0.8 * 0.5 = 0.6, which becomes
						// alpha 153.
						float transPercentage = (percentage - prev.Percentage) /
							(curr.Percentage - prev.Percentage);

						oppacityNormalized = prev.Opacity - (prev.Opacity - curr.Opacity) * transPercentage;
					}
					break;
			}

			// normalize to our range
			return Math.Max((short)(oppacityNormalized *  255), (short)2);
		}
		#endregion // CalculateAlpha

		#region CalculateDistanceBetweenPoints
		private static double CalculateDistanceBetweenPoints(PointF ptA, PointF ptB)
		{
			double xDistance = ptB.X - ptA.X;
			double yDistance = ptB.Y - ptA.Y;

			return Math.Sqrt(xDistance * xDistance + yDistance * yDistance);
		}
		#endregion // CalculateDistanceBetweenPoints

		#region CalculatePathPoint
		/// <summary>
		/// Converts a position to a distance along the path, finds the segment whose running
		/// lengths bracket it, and steps along that segment's unit vector. It returns PointF.Empty
		/// when the length table is empty.
		/// </summary>
		private PointF CalculatePathPoint(int position)
		{
			if (this.AggregatePathLengths.Count == 0)
				return PointF.Empty;

			// With a total length of 11 and 10000 positions, position 5000 gives a target distance
			// of 5.5.
			double length = this.AggregatePathLengths[this.AggregatePathLengths.Count -1] * ((double)position / (double)this.TotalNumberOfVisiblePositions);
			for (int i = 1; i < this.AggregatePathLengths.Count; i++)
			{
				double currentLength = this.AggregatePathLengths[i - 1];
				double nextLength = this.AggregatePathLengths[i];
				if (length >= currentLength
					&& length <= nextLength)
				{
					PointF currentPoint = this.path.PathPoints[i - 1];
					PointF nextPoint = this.path.PathPoints[i];

					// Continuing the example, the segment from (3,4) to (3,10) spans 5 to 11, so
					// distance is 0.5 and the unit vector (0,1) gives the point (3, 4.5).
					double distance = length - this.aggregatePathLengths[i - 1];

					// Calculate how far along the point is between the extremes along the x and y axis
					double xLength = nextPoint.X - currentPoint.X;
					double yLength = nextPoint.Y - currentPoint.Y;

					// Calculate the unit vector
					double length2 = Math.Sqrt(xLength * xLength + yLength * yLength);
					// A zero-length segment keeps its zero vector, so the result is the segment's
					// start point rather than a division by zero.
					if (length2 != 0)
					{
						xLength /= length2;
						yLength /= length2;
					}

					return new PointF(
						(float)(currentPoint.X + xLength * distance),
						(float)(currentPoint.Y + yLength * distance));
				}
			}

			// Reached only when no segment brackets the target distance.
			Debug.Assert(false, "Failed to find a point at the specified position; unexpected.");
			throw new ArgumentException("Failed to find a point at the specified position; unexpected.");
		} 
		#endregion // CalculatePathPoint

		#region CalculateScale

		/// <summary>
		/// Interpolates the scaling stops exactly as CalculateAlpha does the opacity stops, but
		/// returns the raw factor with no clamping, and 0 outside [0,1].
		/// </summary>
		private float CalculateScale(float percentage)
		{
			if (percentage < 0.0f || percentage > 1.0f)
				return 0f;

			float scaleFactor;
			PathScalingStopsCollection scalingStops = this.Carousel.Path.ScalingStops;
			switch (scalingStops.Count)
			{
				// If no stops specified the assume they are meant to be scale 1.0 throughout.
				//
				case 0:
					scaleFactor = 1.0f;
					break;

				// If only one stop then we don't need to figure out in between so just use the
				// value of the specified stop; we still process to handle the "clamping"
				//
				case 1:
					scaleFactor = scalingStops[0].Scaling;
					break;

				default:
					PathScalingStop prev = null, curr = null;
					for (int i = 0; i < scalingStops.Count; i++)
					{
						curr = scalingStops[i];
						if (percentage < curr.Percentage)
							break;

						prev = curr;
					}

					if (prev == null || prev == curr || prev.Scaling == curr.Scaling)
					{
						scaleFactor = curr.Scaling;
					}
					else
					{
						float transPercentage = (percentage - prev.Percentage) /
							(curr.Percentage - prev.Percentage);

						scaleFactor = prev.Scaling - (prev.Scaling - curr.Scaling) * transPercentage;
					}
					break;
			}

			return scaleFactor;
		} 
		#endregion // CalculateScale

		#endregion // Private Methods

		#region Internal Methods

		#region DirtyAlphaCache

		internal void DirtyAlphaCache()
		{
			this.alphaCache = null;
		}
		#endregion // DirtyAlphaCache

		#region DirtyPathCache
		/// <summary>
		/// Clears the length table and every per-position cache.
		/// </summary>
		internal void DirtyPathCache()
		{
			this.aggregatePathLengths = null;

			this.pathPoints = null;
			this.DirtyAlphaCache();
			this.DirtyScaleCache();
		} 
		#endregion // DirtyPathCache

		#region DirtyScaleCache

		internal void DirtyScaleCache()
		{
			this.scaleCache = null;
		}
		#endregion // DirtyScaleCache

		#region ScalePath

		/// <summary>
		/// Transforms the path in place, then dirties every cache because the points have moved.
		/// </summary>
		internal void ScalePath(Size newSize)
		{
			if (this.path == null)
				return;

			Matrix transformMatrix = new Matrix();
			transformMatrix.Translate(this.margin.Left, this.margin.Top);
			// Both calls prepend, so each point is scaled first and then offset by the margin.
			// With size 200x100 and margin left 10, top 5, the point (1,1) lands at (210,105).
			transformMatrix.Scale(newSize.Width / (float)DefaultPathControlSize, newSize.Height / (float)DefaultPathControlSize);
			this.path.Transform(transformMatrix);
			transformMatrix.Dispose();

			this.DirtyPathCache();
		} 
		#endregion // ScalePath

		#region Initialize

		internal void Initialize(GraphicsPath path, 
			Size drawingAreaSize, 
			Padding margin)
		{
			// Works on a clone, so the caller's path is untouched by the scaling and flattening
			// below.
			this.path = (GraphicsPath)path.Clone();
			this.margin = margin;

			// Subtracts the margin's total horizontal and vertical padding. A 300x200 area with
			// margins of 10 on every side leaves 280x180.
			drawingAreaSize = Size.Subtract(drawingAreaSize, margin.Size);
			Debug.Assert(drawingAreaSize.Width > 0 && drawingAreaSize.Height > 0, "Invalid drawing area size for scaling the path");
			// Any dimension the margin consumed is raised to 1, so the path still scales to a
			// positive size.
			if (drawingAreaSize.Width <= 0 || drawingAreaSize.Height <= 0)
			{
				int width = Math.Max(1, drawingAreaSize.Width);
				int height = Math.Max(1, drawingAreaSize.Height);
				drawingAreaSize = new Size(width, height);
			}

			this.ScalePath(drawingAreaSize);

			// Flattening the path will provide consistent values with each mouse move.
			//
            this.path.Flatten();

			// Needed again after Flatten, because flattening replaces the points that ScalePath's
			// dirtying had already accounted for.
			this.DirtyPathCache();
		} 
		#endregion // Initialize

		#region GetAlphaAtPercentageAlongPath

		internal short GetAlphaAtPercentageAlongPath(float percentage)
		{
			// The key is the rounded position, e.g. 0.12345 * 10000 gives 1235. Nearby percentages
			// share one entry, and the first percentage computed for a key is the value stored.
			int intPos = (int)Math.Round(percentage * TotalNumberOfVisiblePositions, 0);

			short alpha;
			if (this.AlphaCache.TryGetValue(intPos, out alpha))
				return alpha;

			alpha = this.CalculateAlpha(percentage);
			this.AlphaCache[intPos] = alpha;
			return alpha;
		} 
		#endregion // GetAlphaAtPercentageAlongPath

		#region GetPointAtPercentageAlongPath

		internal Point GetPointAtPercentageAlongPath(float percentage)
		{
			int intPos = (int)Math.Round(percentage * TotalNumberOfVisiblePositions, 0);

			Point point;
			if (this.PathPoints.TryGetValue(intPos, out point))
				return point;

			// Rounds both coordinates up to whole pixels before caching.
			point = Point.Ceiling(this.CalculatePathPoint(intPos));
			this.PathPoints[intPos] = point;
			return point;
		} 
		#endregion // GetPointAtPercentageAlongPath

		#region GetScaleAtPercentageAlongPath

		internal float GetScaleAtPercentageAlongPath(float percentage)
		{
			int intPos = (int)Math.Round(percentage * TotalNumberOfVisiblePositions, 0);

			float scale;
			if (this.ScaleCache.TryGetValue(intPos, out scale))
				return scale;

			scale = this.CalculateScale(percentage);
			this.ScaleCache[intPos] = scale;
			return scale;
		}
		#endregion // GetScaleAtPercentageAlongPath
		#endregion // Internal Methods
	}
}
