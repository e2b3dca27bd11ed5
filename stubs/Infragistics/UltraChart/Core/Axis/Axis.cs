// Stand-in for the vendor control library (not its code): base of the chart's axes: data range, visible window and the plot range (MapMinimum..MapMaximum) values are mapped onto.
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Core.Axis
{
	public abstract class Axis : IAdvanceAxis
	{
		/// <summary>The window as a fraction of the total range (1 = all of it).</summary>
		protected double m_Scale = 1.0;
		/// <summary>Where the window sits in the range (0 = at the start, 1 = at the end).</summary>
		protected double m_Scroll;

		protected Axis(IChartComponent component, ChartCore core, AxisNumber axisNumber)
		{
		}

		public abstract double NumericOf(object d_i);
		public abstract object InverseNumericOf(double d_i);
		public abstract object Minimum { get; set; }
		public abstract object Maximum { get; set; }
		public abstract object WindowMinimum { get; set; }
		public abstract object WindowMaximum { get; set; }
		public abstract object WindowInterval { get; set; }
		public abstract object WindowRange { get; }
		public abstract object TotalRange { get; }
		public abstract double IntervalPercentageWindow { get; set; }
		public abstract double IntervalPercentageTotal { get; set; }
		protected abstract void CorrectWindowMinMax();
		public abstract void IntervalCountWindow(int n);
		public abstract void IntervalCountTotal(int n);
		public abstract void IntervalFit(double totalWidth, double itemWidth);
		public abstract double Map(object d_i);
		public abstract object MapInverse(double d_i);
		public abstract bool ItemVisible(object d_i);

		public double MapMinimum { get; set; }
		public double MapMaximum { get; set; }

		public double MapRange
		{
			get { return this.MapMaximum - this.MapMinimum; }
		}

		public double RangeMin { get; set; }
		public double RangeMax { get; set; }

		private readonly AxisAppearance appearance = new AxisAppearance();

		/// <summary>The appearance the axis was set up from.</summary>
		public object GetAppearance()
		{
			return this.appearance;
		}

		public NumericAxisType RulerType { get; set; }
		public double LogBase { get; set; } = 10.0;
		/// <summary>Exponent (in LogBase) of the lowest value on a logarithmic axis.</summary>
		protected double Exponent_min { get; set; }
		/// <summary>Exponent span of a logarithmic axis.</summary>
		protected double Exponent_Range { get; set; }
	}
}
