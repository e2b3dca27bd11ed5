// Stand-in for the vendor control library (not its code): how a layout item fills its cell.
namespace Infragistics.Win.Layout
{
	public enum FillType
	{
		None,
		Both,
		Horizontal,
		Vertical,
	}
}
