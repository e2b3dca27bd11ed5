// Stand-in for the vendor control library (not its code): where a column's cell and label sit in the node's grid-bag layout.
using System.Drawing;
using Infragistics.Win.Layout;

namespace Infragistics.Win.UltraWinTree
{
	/// <summary>Plain: each resolved value is the value set (spans at least 1).</summary>
	public class UltraTreeNodeLayoutInfo
	{
		private readonly Insets labelInsets = new Insets();
		private readonly Insets cellInsets = new Insets();

		public int OriginX { get; set; }
		public int OriginY { get; set; }
		public int SpanX { get; set; } = 1;
		public int SpanY { get; set; } = 1;
		public int LabelSpan { get; set; } = 1;
		public float WeightX { get; set; }
		public float WeightY { get; set; }
		public Size PreferredCellSize { get; set; }
		public Size PreferredLabelSize { get; set; }
		public Size MinimumCellSize { get; set; }
		public Size MinimumLabelSize { get; set; }

		public Insets LabelInsets
		{
			get { return this.labelInsets; }
		}

		public Insets CellInsets
		{
			get { return this.cellInsets; }
		}

		internal int OriginXResolved
		{
			get { return this.OriginX; }
		}

		internal int OriginYResolved
		{
			get { return this.OriginY; }
		}

		internal int SpanXResolved
		{
			get { return System.Math.Max(1, this.SpanX); }
		}

		internal int SpanYResolved
		{
			get { return System.Math.Max(1, this.SpanY); }
		}

		internal int LabelSpanResolved
		{
			get { return System.Math.Max(1, this.LabelSpan); }
		}
	}
}
