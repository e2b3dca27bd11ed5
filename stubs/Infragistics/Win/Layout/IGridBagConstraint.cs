// Stand-in for the vendor control library (not its code): where an item sits in a grid-bag layout.
namespace Infragistics.Win.Layout
{
	public interface IGridBagConstraint
	{
		int OriginX { get; }
		int OriginY { get; }
		int SpanX { get; }
		int SpanY { get; }
		Insets Insets { get; }
		FillType Fill { get; }
		float WeightX { get; }
		float WeightY { get; }
		AnchorType Anchor { get; }
	}
}
