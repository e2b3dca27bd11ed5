/*
 * Picks the contiguous run of data points that the axis shows, plus neighbours just outside it, so
 * lines crossing the edge can still be drawn. GetVisiblePoints runs FindVisibleIndexes to set
 * startIndex and endIndex, widens them on the spline paths, and then CopyVisiblePoints slices that
 * inclusive range into visiblePoints. Each call overwrites these fields, so the properties only
 * hold results once GetVisiblePoints has run.
 */
using Infragistics.UltraChart.Core.Primitives;
using Infragistics.UltraChart.Resources.Appearance;


namespace Infragistics.UltraChart.Core.Layers
{
	/// <summary>
	/// PointsVisibilityFilter class.
	/// </summary>
	internal class PointsVisibilityFilter
	{
		private DataPoint[] visiblePoints;
		private DataPoint[] points;

		IAdvanceAxis axis; 

		int startIndex;
		int endIndex;

		bool spline;

		#region Constructors

		public PointsVisibilityFilter( DataPoint[] points,  IAdvanceAxis axis)
		{
			this.points = points;
			this.axis = axis;
		}
		public PointsVisibilityFilter( DataPoint[] points, IAdvanceAxis axis, bool spline) : this (points, axis)
		{
			this.spline = spline;
		}

		#endregion Constructors

		#region Properties

		public DataPoint[] VisiblePoints
		{
			get
			{
				return visiblePoints;
			}
		}

		public int StartIndex
		{
			get
			{
				return startIndex;
			}
		}
		public int EndIndex
		{
			get
			{
				return endIndex;
			}
		}

		#endregion Properties

		public DataPoint[] GetVisiblePoints()
		{
			return GetVisiblePoints(false);
		}

		/// <summary>
		/// A stacked spline widens the range to the second non-empty point on each side. Every
		/// other case uses the general correction.
		/// </summary>
		public DataPoint[] GetVisiblePoints(bool stacked)
		{
			if (stacked && spline)
				CorrectVisibleIndexesStackSpline();
			else
				CorrectVisibleIndexes();
			return visiblePoints;
		}

		private void CorrectVisibleIndexes()
		{
			FindVisibleIndexes();

			if (spline)
			{ 
				// A spline takes one more neighbour on each side so its curve near the edges
				// follows the full curve. The checks keep both indexes inside the array.
				if (startIndex > 0)
					--startIndex;
				if (endIndex < points.Length-1) 
					++endIndex;
			}
	
			CopyVisiblePoints();
		}

		private void CorrectVisibleIndexesStackSpline()
		{
			if (points.Length == 0)
			{
				visiblePoints = points; // empty chart, no need in any calcs
				return;
			}
	
			FindVisibleIndexes();
			bool found = false;
			int counter = 0;
			// Counting starts at endIndex itself, so a non-empty point there counts first. For
			// example, with endIndex 5, point 6 empty and point 7 non-empty, endIndex becomes 7.
			for (int i = endIndex; i < points.Length; ++i)
			{
				DataPoint point = points[i];
				if (point.DataPoint == null || !point.DataPoint.Empty)
				{
					endIndex = i;
					counter++;
					if (counter > 1)
					{
						found = true;
						break;
					}
				}
			}
			if (!found) 
				endIndex = points.Length - 1;

			found = false;
			counter = 0;
			for (int i = startIndex; i >= 0; --i)
			{
				DataPoint point = points[i];
				if (point.DataPoint == null || !point.DataPoint.Empty)
				{
					startIndex = i;
					counter++;
					if (counter > 1)
					{
						found = true;
						break;
					}
				}
			}
			if (!found) 
				startIndex = 0;

			CopyVisiblePoints();
		}

		private void CopyVisiblePoints()
		{
			// For an empty array, FindVisibleIndexes leaves endIndex at -1, so len is zero and the
			// result is an empty array.
			int len = endIndex - startIndex + 1;
			this.visiblePoints = new DataPoint[len];
			for (int i = startIndex; i <= endIndex; ++i)
			{
				visiblePoints[i - startIndex] = points[i];
			}
		}

		private void FindVisibleIndexes()
		{
			startIndex = 0;
			endIndex = 0;
			bool foundVisible = false;
			bool isTimeAxis = (this.axis is TimeAxis);
			for (int i = 0; i < points.Length; i++)
			{
				DataPoint dp = points[i];
				object value = GetValueToMap(dp, isTimeAxis);

				if (!foundVisible)
				{
					if (this.axis.ItemVisible(value))
					{
						foundVisible = true;
						// The point just before the first visible one is kept so the segment
						// entering the range is drawn. A value of -1 is clamped to 0 below.
						startIndex = i - 1;
					}
				}
				else if (!this.axis.ItemVisible(value))
				{
					endIndex = i;
					break;
				}
			}

			// When both indexes are still zero, the nearest points below and above the mapped axis
			// range are used instead.
			if (startIndex == 0 && endIndex == 0)
			{
				this.FindSurroundIndexes();
			}

			if (startIndex < 0)
			{
				startIndex = 0;
			}

			// No point after the visible run fell outside the range, so the run extends to the
			// last point.
			if (endIndex == 0)
			{
				endIndex = points.Length - 1;
			}
		}

		private void FindSurroundIndexes()
		{
			this.startIndex = 0;
			this.endIndex = 0;
			double nearestBelowDistance = double.MaxValue;
			double nearestAboveDistance = double.MaxValue;
			double mapMinimum = this.axis.MapMinimum;
			double mapMaximum = this.axis.MapMaximum;
			bool isTimeAxis = (this.axis is TimeAxis);
			for (int i = 0; i < this.points.Length; i++)
			{
				DataPoint dp = this.points[i];
				object value = GetValueToMap(dp, isTimeAxis);
				double mapped = this.axis.Map(value);
				// A positive distance means the point maps below MapMinimum. Otherwise it is
				// tested against MapMaximum, and points inside the range are skipped.
				double distance = mapMinimum - mapped;
				if (distance <= 0.0)
				{
					distance = mapped - mapMaximum;
					if (distance <= 0.0)
					{
						continue;
					}
					if (nearestAboveDistance > distance)
					{
						nearestAboveDistance = distance;
						this.endIndex = i;
					}
				}
				else if (nearestBelowDistance > distance)
				{
					nearestBelowDistance = distance;
					this.startIndex = i;
				}
			}
		}

		private object GetValueToMap(DataPoint dataPoint, bool isTimeAxis)
		{
			object value;
			NumericTimeDataPoint dp = dataPoint.DataPoint as NumericTimeDataPoint;

			// The time value is mapped only for a time axis with time-based points. All other
			// cases map the column.
			if (dataPoint != null && dp != null && isTimeAxis)
				value = dp.TimeValue;
			else
				value = dataPoint.Column;
			return value;
		}
	}
}
