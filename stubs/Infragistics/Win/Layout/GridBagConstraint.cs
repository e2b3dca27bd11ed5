// Stand-in for the vendor control library (not its code): the grid-bag cell, span, weights, insets, fill and anchor of one item.
namespace Infragistics.Win.Layout
{
	public class GridBagConstraint : IGridBagConstraint
	{
		private readonly Insets insets = new Insets();

		/// <summary>The column and row of the item; -1 (left unset) places it relative to the items before it (see the grid-bag panel's Arrange).</summary>
		public int OriginX { get; set; } = -1;
		public int OriginY { get; set; } = -1;
		public int SpanX { get; set; } = 1;
		public int SpanY { get; set; } = 1;
		public float WeightX { get; set; }
		public float WeightY { get; set; }
		public FillType Fill { get; set; }
		public AnchorType Anchor { get; set; }

		public Insets Insets
		{
			get { return this.insets; }
		}
	}
}
