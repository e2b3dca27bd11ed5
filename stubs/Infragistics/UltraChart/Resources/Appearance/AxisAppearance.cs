// Stand-in for the vendor control library (not its code): the settings of a chart axis.
using System.Drawing;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AxisAppearance
	{
		private AxisLabelAppearance labels = new AxisLabelAppearance();

		/// <summary>The space left at the axis' ends.</summary>
		public AxisMarginsAppearance Margin { get; } = new AxisMarginsAppearance();
		private GridlinesAppearance majorGridLines = new GridlinesAppearance();
		private GridlinesAppearance minorGridLines = new GridlinesAppearance();
		private ScrollScaleAppearance scrollScale = new ScrollScaleAppearance();
		private StripLineAppearance stripLines = new StripLineAppearance();

		public AxisLabelAppearance Labels
		{
			get { return this.labels; }
			set { this.labels = value; }
		}

		public GridlinesAppearance MajorGridLines
		{
			get { return this.majorGridLines; }
			set { this.majorGridLines = value; }
		}

		public GridlinesAppearance MinorGridLines
		{
			get { return this.minorGridLines; }
			set { this.minorGridLines = value; }
		}

		public ScrollScaleAppearance ScrollScale
		{
			get { return this.scrollScale; }
			set { this.scrollScale = value; }
		}

		public StripLineAppearance StripLines
		{
			get { return this.stripLines; }
			set { this.stripLines = value; }
		}

		public int Extent { get; set; }
		public double TickmarkInterval { get; set; }
		public double TickmarkPercentage { get; set; }
		public AxisTickStyle TickmarkStyle { get; set; }
		public int LineThickness { get; set; }
		public Color LineColor { get; set; }
		public LineDrawStyle LineDrawStyle { get; set; }
		public LineCapStyle LineEndCapStyle { get; set; }
		public double RangeMin { get; set; }
		public double RangeMax { get; set; }
		public AxisRangeType RangeType { get; set; }
		public bool Visible { get; set; } = true;
	}
}
