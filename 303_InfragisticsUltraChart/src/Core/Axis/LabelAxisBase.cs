#region Using directives

using System;

using Infragistics.UltraChart.Data;
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Shared.Events;
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.UltraChart.Resources.Appearance;

#endregion

namespace Infragistics.UltraChart.Core.Axis
{
	/// <summary>
	///	 LABEL AXIS CONTROLLER BASE CLASS =============================================================================================================================
	///	 Class to handle conversions from Data to Numerical space
	/// </summary>
	public abstract class LabelAxisBase : Axis
	{
		#region fields

		private double m_WindowInterval;
		private double m_WindowMinimum;
		private double m_WindowMaximum;
		private double _Minimum;
		private double _Maximum;

		#endregion fields


		#region Map Inverse

		/// <summary>
		/// increases exactnesss because of the truncation back and forth between int and double
		/// </summary>
		/// <param name="d_i">the value to be converted back from </param>
		/// <returns>converted value</returns>
		public override double NumericOf(object d_i)
		{
			try
			{
				return Convert.ToDouble(d_i);
			}
			catch
			{
				// Values that cannot be converted map to MapMinimum instead of throwing.
				return MapMinimum;
			}
		} // NumericOf

		public override object InverseNumericOf(double d_i)
		{
			return d_i;
		}

		#endregion Map Inverse


		#region constructor

		/// <summary>
		/// constructor
		/// </summary>
		/// <param name="component">the component parent of Axis</param>
		/// <param name="core">the core parent of component</param>
		/// <param name="axisNumber">the axis instance</param>
		protected LabelAxisBase(IChartComponent component, ChartCore core, AxisNumber axisNumber) : base(component, core, axisNumber)
		{
		} // constructor

		#endregion constructor


		#region members

		#region Min

		/// <summary>
		/// sets the minimum
		/// </summary>
		public override object Minimum
		{
			get
			{
				return _Minimum;
			} // get
			set
			{
				// Parsing ToString output ties these setters to the current culture's number
				// format.
				_Minimum = double.Parse(value.ToString());

				// Changing the range keeps scroll and scale fixed and moves the window to match.
				CorrectWindowMinMax();
			} // set
		} // Minimum

		#endregion Min


		#region Max

		/// <summary>
		/// sets the maximum
		/// </summary>
		public override object Maximum
		{
			get
			{
				return _Maximum;
			} // get
			set
			{
				_Maximum = double.Parse(value.ToString());

				CorrectWindowMinMax();
			} // set
		} // Maximum

		#endregion Max


		#region WindowMin

		/// <summary>
		/// sets the minimum of the window
		/// </summary>
		public override object WindowMinimum
		{
			get
			{
				return m_WindowMinimum;
			} // get
			set
			{
				m_WindowMinimum = double.Parse(value.ToString());

				// Changing the window keeps the range fixed and recomputes scroll and scale from
				// it.
				CorrectScrollScale();
			} // set
		} // WindowMinimum

		#endregion WindowMin


		#region WindowMax

		/// <summary>
		/// sets the maximum of the window
		/// </summary>
		public override object WindowMaximum
		{
			get
			{
				return m_WindowMaximum;
			} // get
			set
			{
				m_WindowMaximum = double.Parse(value.ToString());

				CorrectScrollScale();
			} // set
		} // WindowMaximum

		#endregion WindowMax


		#region WindowInterval

		/// <summary>
		/// sets the interval of the data window
		/// </summary>
		public override object WindowInterval
		{
			get
			{
				return m_WindowInterval;
			} // Get
			set
			{
				m_WindowInterval = double.Parse(value.ToString());

				// do not allow the value to exceed the axis ranges
				if (m_WindowInterval > (double)WindowRange)
				{
					m_WindowInterval = (double)WindowRange;
				}
			} // Set
		} // WindowInterval

		#endregion WindowInterval


		#region WindowRange

		/// <summary>
		/// sets the data range of the window
		/// </summary>
		public override object WindowRange
		{
			get
			{
				return m_WindowMaximum - m_WindowMinimum;
			} // Get
		} // WindowRange

		#endregion WindowRange


		#region TotalRange

		/// <summary>
		/// gets the total data range of the axis
		/// </summary>
		public override object TotalRange
		{
			get
			{
				return _Maximum - _Minimum;
			} // Get
		} // TotalRange

		#endregion TotalRange


		#region IntervalPercentageWindow
		
		/// <summary>
		/// sets the interval as a percentage of the window
		/// </summary>
		public override double IntervalPercentageWindow
		{
			get
			{
				// An empty window makes these percentages divide by zero.
				return m_WindowInterval * 100.0 / (double)WindowRange;
			} // Get
			set
			{
				m_WindowInterval = value * (double)WindowRange / 100.0;
			} // Set
		} // IntervalPercentageWindow

		#endregion IntervalPercentageWindow


		#region IntervalPercentageTotal

		/// <summary>
		/// sets the interval as a percentage of the total range of the axis
		/// </summary>
		public override double IntervalPercentageTotal
		{
			get
			{
				return m_WindowInterval * 100.0 / (double)TotalRange;
			} // Get
			set
			{
				m_WindowInterval = value * (double)TotalRange / 100.0;
			} // Set
		} // IntervalPercentageTotal

		#endregion IntervalPercentageTotal


		#endregion members


		#region methods

		#region axis control_methods

		/// <summary>
		/// Sets the scroll scale during initialization
		/// </summary>
		private void CorrectScrollScale()
		{
			// The scale is the window as a fraction of the total; with total 0..100 and window
			// 20..40, the scale is 0.2 and scroll is 20/80 = 0.25.
			m_Scale = (double)WindowRange / (double)TotalRange;
			// A full window makes the scale 1 and the divisor 0, so the scroll is not a finite
			// number.
			m_Scroll = (m_WindowMinimum - _Minimum) / ((1 - m_Scale) * ((double)TotalRange));
		} // CorrectScroll

		/// <summary>
		/// recalculates the window minimum and maximum from the current scroll and scale
		/// </summary>
		protected override void CorrectWindowMinMax()
		{
			// This is the inverse of CorrectScrollScale: 0 + 0.25*0.8*100 = 20 and 20 + 0.2*100 =
			// 40.
			m_WindowMinimum = _Minimum + m_Scroll * (1 - m_Scale) * (double)TotalRange;
			m_WindowMaximum = m_WindowMinimum + m_Scale * (double)TotalRange;
		} // CorrectWindowMinMax

		#endregion axis control_methods


		#region axis_control_interval

		/// <summary>
		/// recalculates the appropriate interval to display only inthe n number of values designated by the user.  
		/// this is the count of values in the window.
		/// </summary>
		/// <param name="n">the number of about items to include in the range</param>
		public override void IntervalCountWindow(int n)
		{
			// A count of zero gives an infinite interval.
			m_WindowInterval = (double)WindowRange / n;
		} // IntervalCountWindow

		/// <summary>
		/// recalculates the appropriate interval to display only inthe n number of values designated by the user.  
		/// this is the count of values in the total range.
		/// </summary>
		/// <param name="n">the number of about items to include in the range</param>
		public override void IntervalCountTotal(int n)
		{
			m_WindowInterval = (double)TotalRange / n;
		} // IntervalCountTotal

		/// <summary>
		/// recalculates the appropriate interval to display only in the lowest number of whole values necessary in totalWidth.  
		/// each item will get itemWidth pixels to itself.  this may make the axis desynchronized if not enough 
		/// space is allocated to draw anything useful.
		/// </summary>
		/// <param name="totalWidth">the maximum number of pixels available to the axis values</param>
		/// <param name="itemWidth">the minimum amount of space each axis value needs to have to itself</param>
		public override void IntervalFit(double totalWidth, double itemWidth)
		{
			// This goes through the setter, so the result is capped at the window range.
			WindowInterval = (double)WindowRange * itemWidth / totalWidth;
		} // IntervalFit

		#endregion axis_control_interval


		#region axis_control_data

		/// <summary>
		/// maps (translates) a data point to where it should be along the current displayed axis
		/// </summary>
		/// <param name="d_i">a data value</param>
		/// <returns>an axis value</returns>
		public override double Map(object d_i)
		{
			double v = double.Parse(d_i.ToString());
			double m = m_WindowMinimum;

			// add a new scale type here.
			if (RulerType == NumericAxisType.Logarithmic)
			{
				m = logmap(v);
			} // if
			else
			{
				m = linear(v);
			} // else

			return m;
		} // Map

		/// <summary>
		/// linear calculation to map a data point into axis space
		/// </summary>
		/// <param name="d_i">the data value to transform</param>
		/// <returns>the axis (display) value for the input data value</returns>
		private double linear(double d_i)
		{
			// A near-zero range would divide by zero, so every value maps to MapMinimum.
			if (this.Minimum is double && this.Maximum is double &&
				Math.Abs((double)Maximum - (double)Minimum) < 1e-323)
				return MapMinimum;

			// With window 20..40 and a map of 0..200, the value 30 maps to 100.
			return MapMinimum
					+ ((MapRange * (d_i - m_WindowMinimum)) / ((double)WindowRange));
		} // linear

		/// <summary>
		/// logarithmic calculation to transform data values into axis or display points
		/// </summary>
		/// <param name="d_i">the data value to be translated</param>
		/// <returns>the display or axis value corresponding to the inserted data value</returns>
		private double logmap(double d_i)
		{
			// Zero is treated as exponent 1, and negative values use their absolute value, so the
			// log never sees zero or a negative.
			double DI = (d_i == 0) ? 1.0 : Math.Log(Math.Abs(d_i), LogBase);

			return MapMinimum + (MapRange * ((DI - Exponent_min) / Exponent_Range));
		} // logmap


		/// <summary>
		/// maps (translates) an axis point to where it should be along the current displayed axis
		/// </summary>
		/// <param name="d_i">an axis value</param>
		/// <returns>a data value</returns>
		public override object MapInverse(double d_i)
		{
			object D = null;

			// add a new scale type here.
			if (RulerType == NumericAxisType.Logarithmic)
			{
				D = logmapInverse(d_i);
			} // if
			else
			{
				D = linearInverse(d_i);
			} // else

			return D;
		} // MapInverse


		/// <summary>
		/// inverse of linear calculation to translate data values into axis or display values
		/// </summary>
		/// <param name="m_i">display value</param>
		/// <returns>the corresponding data value</returns>
		private double linearInverse(double m_i)
		{
			// This inverts linear: 100 maps back to 20 + 100*20/200 = 30.
			return m_WindowMinimum + (m_i - MapMinimum) * ((double)WindowRange / MapRange);
		} // linearInverse

		/// <summary>
		/// inverse of logmap method
		/// </summary>
		/// <param name="m_i">the axis value to transform</param>
		/// <returns>the corresponding data value</returns>
		private double logmapInverse(double m_i)
		{
			return Math.Pow(LogBase, ((m_i - MapMinimum) * (Exponent_Range / MapRange)) + Exponent_min);
		} // logmapInverse


		/// <summary>
		/// tells whether or not an axis value corresponding to a data value is within the currently displayed range
		/// </summary>
		/// <param name="d_i">the input data value</param>
		/// <returns>true if it should be visible</returns>
		public override bool ItemVisible(object d_i)
		{
			double d = double.Parse(d_i.ToString());
			// Both window ends count as visible.
			return d >= m_WindowMinimum && d <= m_WindowMaximum;
		} // ItemVisible

		#endregion axis_control_data

		#endregion methods
	} // LABEL AXIS BASE
} // namespace Infragistics.UltraChart.Core.Axis
