// Stand-in for the vendor control library (not its code): how a flow layout aligns its items.
namespace Infragistics.Win.Layout
{
	public enum FlowLayoutAlignment
	{
		Near = 0,
		Center = 1,
		Far = 2
	}
}
